Namespace EmployeeVacationsData.EmployeeVacationsDataService
''' <summary>
''' There are no comments for TeamSiteDataContext in the schema.
''' </summary>
Public Class TeamSiteDataContext
    Inherits Global.System.Data.Services.Client.DataServiceContext
    ''' <summary>
    ''' The shared initializer keeps only the text before the last
    ''' "EmployeeVacationsData.EmployeeVacationsDataService" in this class's namespace. For the
    ''' namespace "Root.EmployeeVacationsData.EmployeeVacationsDataService" it yields "Root.", with
    ''' the trailing dot. If the class stays in a namespace that is exactly that text, it yields an
    ''' empty prefix. If the namespace no longer contains that text, LastIndexOf returns -1 and
    ''' Remove throws in the type initializer, so renaming the namespace breaks every use of this
    ''' class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private Shared ROOTNAMESPACE As String = GetType(TeamSiteDataContext).Namespace.Remove(GetType(TeamSiteDataContext).Namespace.LastIndexOf("EmployeeVacationsData.EmployeeVacationsDataService"))

    '''<summary>
    ''' Initialize a new TeamSiteDataContext object.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        ' serviceRoot is the root address of the list data service. Each entity set name used
        ' below is resolved relative to it.
        MyBase.New(serviceRoot)

        ' Both resolvers are set here, before any query or save can run, so every request and
        ' response made through this context uses the namespace mapping. Without them the client
        ' would look for local types under the server's namespace.
        Me.ResolveName = AddressOf Me.ResolveNameFromType
        ' ResolveType is used when reading server entries. ResolveName is used when writing local
        ' entities, and it sets the type name sent to the server.
        Me.ResolveType = AddressOf Me.ResolveTypeFromName
    End Sub

    '''<summary>
    ''' Since the namespace configured for this service reference
    ''' in Visual Studio is different from the one indicated in the
    ''' server schema, use type-mappers to map between the two.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Protected Function ResolveTypeFromName(ByVal typeName As String) As Global.System.Type

        ' The prefix test ignores case, but the Substring call below counts characters, so it
        ' depends on this literal staying 32 characters long.
        If typeName.StartsWith("Microsoft.SharePoint.DataService", Global.System.StringComparison.OrdinalIgnoreCase) Then
            ' The prefix tested above is 32 characters long, so Substring(32) keeps the rest of
            ' the server name with its leading dot. "Microsoft.SharePoint.DataService.TasksItem"
            ' becomes "Root." + "EmployeeVacationsData.EmployeeVacationsDataService" +
            ' ".TasksItem". The False argument makes GetType return Nothing instead of throwing
            ' when no local type has that name.
            Return Me.GetType().Assembly.GetType(String.Concat(ROOTNAMESPACE + "EmployeeVacationsData.EmployeeVacationsDataService", typeName.Substring(32)), False)
        Else
            ' A server type name outside the prefix gets no local type here. The mapping only
            ' covers the one server namespace.
            Return Nothing
        End If

    End Function

    '''<summary>
    ''' Since the namespace configured for this service reference
    ''' in Visual Studio is different from the one indicated in the
    ''' server schema, use type-mappers to map between the two.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Protected Function ResolveNameFromType(ByVal clientType As Global.System.Type) As String

        ' The match is on the exact namespace, ignoring case, so types in a child namespace or any
        ' other namespace get no server name. This must stay the inverse of ResolveTypeFromName:
        ' TasksItem becomes "Microsoft.SharePoint.DataService.TasksItem", which that function maps
        ' back to the same local type.
        If clientType.Namespace.Equals(ROOTNAMESPACE + "EmployeeVacationsData.EmployeeVacationsDataService", Global.System.StringComparison.OrdinalIgnoreCase) Then
            Return "Microsoft.SharePoint.DataService." + clientType.Name
        Else
            ' Types outside the local namespace get no server name from this resolver.
            Return Nothing
        End If

    End Function

    '''<summary>
    ''' There are no comments for Announcements in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property Announcements() As Global.System.Data.Services.Client.DataServiceQuery(Of AnnouncementsItem)
        Get
            ' Every query property works the same way. It builds the query once, on first access,
            ' and returns that same instance afterwards. CreateQuery sends no request; the request
            ' goes out each time the returned query is enumerated or executed.
            If (Me._Announcements Is Nothing) Then
                ' The string must equal the entity set name the server exposes, and it must match
                ' the name used by AddToAnnouncements.
                Me._Announcements = MyBase.CreateQuery(Of AnnouncementsItem)("Announcements")
            End If
            Return Me._Announcements
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Announcements As Global.System.Data.Services.Client.DataServiceQuery(Of AnnouncementsItem)
    '''<summary>
    ''' There are no comments for Attachments in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property Attachments() As Global.System.Data.Services.Client.DataServiceQuery(Of AttachmentsItem)
        Get
            If (Me._Attachments Is Nothing) Then
                ' The set name "Attachments" must match AddToAttachments. Items in this set carry
                ' their file content as a stream, not as a property.
                Me._Attachments = MyBase.CreateQuery(Of AttachmentsItem)("Attachments")
            End If
            Return Me._Attachments
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Attachments As Global.System.Data.Services.Client.DataServiceQuery(Of AttachmentsItem)
    '''<summary>
    ''' There are no comments for Calendar in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property Calendar() As Global.System.Data.Services.Client.DataServiceQuery(Of CalendarItem)
        Get
            If (Me._Calendar Is Nothing) Then
                ' The set name "Calendar" must match AddToCalendar.
                Me._Calendar = MyBase.CreateQuery(Of CalendarItem)("Calendar")
            End If
            Return Me._Calendar
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Calendar As Global.System.Data.Services.Client.DataServiceQuery(Of CalendarItem)
    '''<summary>
    ''' There are no comments for CalendarCategory in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property CalendarCategory() As Global.System.Data.Services.Client.DataServiceQuery(Of CalendarCategoryValue)
        Get
            If (Me._CalendarCategory Is Nothing) Then
                ' The set name "CalendarCategory" must match AddToCalendarCategory.
                Me._CalendarCategory = MyBase.CreateQuery(Of CalendarCategoryValue)("CalendarCategory")
            End If
            Return Me._CalendarCategory
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CalendarCategory As Global.System.Data.Services.Client.DataServiceQuery(Of CalendarCategoryValue)
    '''<summary>
    ''' There are no comments for Links in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property Links() As Global.System.Data.Services.Client.DataServiceQuery(Of LinksItem)
        Get
            If (Me._Links Is Nothing) Then
                ' The set name "Links" must match AddToLinks.
                Me._Links = MyBase.CreateQuery(Of LinksItem)("Links")
            End If
            Return Me._Links
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Links As Global.System.Data.Services.Client.DataServiceQuery(Of LinksItem)
    '''<summary>
    ''' There are no comments for ListTemplateGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property ListTemplateGallery() As Global.System.Data.Services.Client.DataServiceQuery(Of ListTemplateGalleryItem)
        Get
            If (Me._ListTemplateGallery Is Nothing) Then
                ' The set name "ListTemplateGallery" must match AddToListTemplateGallery.
                Me._ListTemplateGallery = MyBase.CreateQuery(Of ListTemplateGalleryItem)("ListTemplateGallery")
            End If
            Return Me._ListTemplateGallery
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ListTemplateGallery As Global.System.Data.Services.Client.DataServiceQuery(Of ListTemplateGalleryItem)
    '''<summary>
    ''' There are no comments for MasterPageGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property MasterPageGallery() As Global.System.Data.Services.Client.DataServiceQuery(Of MasterPageGalleryItem)
        Get
            If (Me._MasterPageGallery Is Nothing) Then
                ' The set name "MasterPageGallery" must match AddToMasterPageGallery.
                Me._MasterPageGallery = MyBase.CreateQuery(Of MasterPageGalleryItem)("MasterPageGallery")
            End If
            Return Me._MasterPageGallery
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _MasterPageGallery As Global.System.Data.Services.Client.DataServiceQuery(Of MasterPageGalleryItem)
    '''<summary>
    ''' There are no comments for MasterPageGalleryCompatibleUIVersionS in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property MasterPageGalleryCompatibleUIVersionS() As Global.System.Data.Services.Client.DataServiceQuery(Of MasterPageGalleryCompatibleUIVersionSValue)
        Get
            If (Me._MasterPageGalleryCompatibleUIVersionS Is Nothing) Then
                ' The set name keeps the trailing capital S exactly as the server spells it. It
                ' must match AddToMasterPageGalleryCompatibleUIVersionS.
                Me._MasterPageGalleryCompatibleUIVersionS = MyBase.CreateQuery(Of MasterPageGalleryCompatibleUIVersionSValue)("MasterPageGalleryCompatibleUIVersionS")
            End If
            Return Me._MasterPageGalleryCompatibleUIVersionS
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _MasterPageGalleryCompatibleUIVersionS As Global.System.Data.Services.Client.DataServiceQuery(Of MasterPageGalleryCompatibleUIVersionSValue)
    '''<summary>
    ''' There are no comments for SharedDocuments in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property SharedDocuments() As Global.System.Data.Services.Client.DataServiceQuery(Of SharedDocumentsItem)
        Get
            If (Me._SharedDocuments Is Nothing) Then
                ' The set name "SharedDocuments" must match AddToSharedDocuments.
                Me._SharedDocuments = MyBase.CreateQuery(Of SharedDocumentsItem)("SharedDocuments")
            End If
            Return Me._SharedDocuments
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _SharedDocuments As Global.System.Data.Services.Client.DataServiceQuery(Of SharedDocumentsItem)
    '''<summary>
    ''' There are no comments for SiteAssets in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property SiteAssets() As Global.System.Data.Services.Client.DataServiceQuery(Of SiteAssetsItem)
        Get
            If (Me._SiteAssets Is Nothing) Then
                ' The set name "SiteAssets" must match AddToSiteAssets.
                Me._SiteAssets = MyBase.CreateQuery(Of SiteAssetsItem)("SiteAssets")
            End If
            Return Me._SiteAssets
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _SiteAssets As Global.System.Data.Services.Client.DataServiceQuery(Of SiteAssetsItem)
    '''<summary>
    ''' There are no comments for SitePages in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property SitePages() As Global.System.Data.Services.Client.DataServiceQuery(Of SitePagesItem)
        Get
            If (Me._SitePages Is Nothing) Then
                ' The set name "SitePages" must match AddToSitePages.
                Me._SitePages = MyBase.CreateQuery(Of SitePagesItem)("SitePages")
            End If
            Return Me._SitePages
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _SitePages As Global.System.Data.Services.Client.DataServiceQuery(Of SitePagesItem)
    '''<summary>
    ''' There are no comments for SolutionGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property SolutionGallery() As Global.System.Data.Services.Client.DataServiceQuery(Of SolutionGalleryItem)
        Get
            If (Me._SolutionGallery Is Nothing) Then
                ' The set name "SolutionGallery" must match AddToSolutionGallery.
                Me._SolutionGallery = MyBase.CreateQuery(Of SolutionGalleryItem)("SolutionGallery")
            End If
            Return Me._SolutionGallery
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _SolutionGallery As Global.System.Data.Services.Client.DataServiceQuery(Of SolutionGalleryItem)
    '''<summary>
    ''' There are no comments for StyleLibrary in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property StyleLibrary() As Global.System.Data.Services.Client.DataServiceQuery(Of StyleLibraryItem)
        Get
            If (Me._StyleLibrary Is Nothing) Then
                ' The set name "StyleLibrary" must match AddToStyleLibrary.
                Me._StyleLibrary = MyBase.CreateQuery(Of StyleLibraryItem)("StyleLibrary")
            End If
            Return Me._StyleLibrary
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _StyleLibrary As Global.System.Data.Services.Client.DataServiceQuery(Of StyleLibraryItem)
    '''<summary>
    ''' There are no comments for Tasks in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property Tasks() As Global.System.Data.Services.Client.DataServiceQuery(Of TasksItem)
        Get
            If (Me._Tasks Is Nothing) Then
                ' The set name "Tasks" must match AddToTasks.
                Me._Tasks = MyBase.CreateQuery(Of TasksItem)("Tasks")
            End If
            Return Me._Tasks
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Tasks As Global.System.Data.Services.Client.DataServiceQuery(Of TasksItem)
    '''<summary>
    ''' There are no comments for TasksPriority in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property TasksPriority() As Global.System.Data.Services.Client.DataServiceQuery(Of TasksPriorityValue)
        Get
            If (Me._TasksPriority Is Nothing) Then
                ' The set name "TasksPriority" must match AddToTasksPriority.
                Me._TasksPriority = MyBase.CreateQuery(Of TasksPriorityValue)("TasksPriority")
            End If
            Return Me._TasksPriority
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _TasksPriority As Global.System.Data.Services.Client.DataServiceQuery(Of TasksPriorityValue)
    '''<summary>
    ''' There are no comments for TasksStatus in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property TasksStatus() As Global.System.Data.Services.Client.DataServiceQuery(Of TasksStatusValue)
        Get
            If (Me._TasksStatus Is Nothing) Then
                ' The set name "TasksStatus" must match AddToTasksStatus.
                Me._TasksStatus = MyBase.CreateQuery(Of TasksStatusValue)("TasksStatus")
            End If
            Return Me._TasksStatus
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _TasksStatus As Global.System.Data.Services.Client.DataServiceQuery(Of TasksStatusValue)
    '''<summary>
    ''' There are no comments for TeamDiscussion in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property TeamDiscussion() As Global.System.Data.Services.Client.DataServiceQuery(Of TeamDiscussionItem)
        Get
            If (Me._TeamDiscussion Is Nothing) Then
                ' The set name "TeamDiscussion" must match AddToTeamDiscussion.
                Me._TeamDiscussion = MyBase.CreateQuery(Of TeamDiscussionItem)("TeamDiscussion")
            End If
            Return Me._TeamDiscussion
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _TeamDiscussion As Global.System.Data.Services.Client.DataServiceQuery(Of TeamDiscussionItem)
    '''<summary>
    ''' There are no comments for ThemeGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property ThemeGallery() As Global.System.Data.Services.Client.DataServiceQuery(Of ThemeGalleryItem)
        Get
            If (Me._ThemeGallery Is Nothing) Then
                ' The set name "ThemeGallery" must match AddToThemeGallery.
                Me._ThemeGallery = MyBase.CreateQuery(Of ThemeGalleryItem)("ThemeGallery")
            End If
            Return Me._ThemeGallery
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ThemeGallery As Global.System.Data.Services.Client.DataServiceQuery(Of ThemeGalleryItem)
    '''<summary>
    ''' There are no comments for UserInformationList in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property UserInformationList() As Global.System.Data.Services.Client.DataServiceQuery(Of UserInformationListItem)
        Get
            If (Me._UserInformationList Is Nothing) Then
                ' The set name "UserInformationList" must match AddToUserInformationList. The
                ' CreatedBy and ModifiedBy entities of list items point at this set.
                Me._UserInformationList = MyBase.CreateQuery(Of UserInformationListItem)("UserInformationList")
            End If
            Return Me._UserInformationList
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _UserInformationList As Global.System.Data.Services.Client.DataServiceQuery(Of UserInformationListItem)
    '''<summary>
    ''' There are no comments for WebPartGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property WebPartGallery() As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryItem)
        Get
            If (Me._WebPartGallery Is Nothing) Then
                ' The set name "WebPartGallery" must match AddToWebPartGallery.
                Me._WebPartGallery = MyBase.CreateQuery(Of WebPartGalleryItem)("WebPartGallery")
            End If
            Return Me._WebPartGallery
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _WebPartGallery As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryItem)
    '''<summary>
    ''' There are no comments for WebPartGalleryGroup in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property WebPartGalleryGroup() As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryGroupValue)
        Get
            If (Me._WebPartGalleryGroup Is Nothing) Then
                ' The set name "WebPartGalleryGroup" must match AddToWebPartGalleryGroup.
                Me._WebPartGalleryGroup = MyBase.CreateQuery(Of WebPartGalleryGroupValue)("WebPartGalleryGroup")
            End If
            Return Me._WebPartGalleryGroup
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _WebPartGalleryGroup As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryGroupValue)
    '''<summary>
    ''' There are no comments for WebPartGalleryRecommendationSettings in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public ReadOnly Property WebPartGalleryRecommendationSettings() As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryRecommendationSettingsValue)
        Get
            If (Me._WebPartGalleryRecommendationSettings Is Nothing) Then
                ' The set name "WebPartGalleryRecommendationSettings" must match
                ' AddToWebPartGalleryRecommendationSettings.
                Me._WebPartGalleryRecommendationSettings = MyBase.CreateQuery(Of WebPartGalleryRecommendationSettingsValue)("WebPartGalleryRecommendationSettings")
            End If
            Return Me._WebPartGalleryRecommendationSettings
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _WebPartGalleryRecommendationSettings As Global.System.Data.Services.Client.DataServiceQuery(Of WebPartGalleryRecommendationSettingsValue)
    '''<summary>
    ''' There are no comments for Announcements in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToAnnouncements(ByVal announcementsItem As AnnouncementsItem)
        ' AddObject only marks the entity as added in this context; nothing reaches the server
        ' until SaveChanges. A null entity is rejected, and so is an entity the context already
        ' tracks. The set name must match the Announcements query.
        MyBase.AddObject("Announcements", announcementsItem)
    End Sub

    '''<summary>
    ''' There are no comments for Attachments in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToAttachments(ByVal attachmentsItem As AttachmentsItem)
        ' Attachment entities carry a stream, so adding one here records only its key and
        ' properties. The set name must match the Attachments query.
        MyBase.AddObject("Attachments", attachmentsItem)
    End Sub

    '''<summary>
    ''' There are no comments for Calendar in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToCalendar(ByVal calendarItem As CalendarItem)
        ' This is tracked locally until SaveChanges, like every AddTo method. The set name must
        ' match the Calendar query.
        MyBase.AddObject("Calendar", calendarItem)
    End Sub

    '''<summary>
    ''' There are no comments for CalendarCategory in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToCalendarCategory(ByVal calendarCategoryValue As CalendarCategoryValue)
        MyBase.AddObject("CalendarCategory", calendarCategoryValue)
    End Sub

    '''<summary>
    ''' There are no comments for Links in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToLinks(ByVal linksItem As LinksItem)
        MyBase.AddObject("Links", linksItem)
    End Sub

    '''<summary>
    ''' There are no comments for ListTemplateGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToListTemplateGallery(ByVal listTemplateGalleryItem As ListTemplateGalleryItem)
        MyBase.AddObject("ListTemplateGallery", listTemplateGalleryItem)
    End Sub

    '''<summary>
    ''' There are no comments for MasterPageGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToMasterPageGallery(ByVal masterPageGalleryItem As MasterPageGalleryItem)
        MyBase.AddObject("MasterPageGallery", masterPageGalleryItem)
    End Sub

    '''<summary>
    ''' There are no comments for MasterPageGalleryCompatibleUIVersionS in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToMasterPageGalleryCompatibleUIVersionS(ByVal masterPageGalleryCompatibleUIVersionSValue As MasterPageGalleryCompatibleUIVersionSValue)
        MyBase.AddObject("MasterPageGalleryCompatibleUIVersionS", masterPageGalleryCompatibleUIVersionSValue)
    End Sub

    '''<summary>
    ''' There are no comments for SharedDocuments in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToSharedDocuments(ByVal sharedDocumentsItem As SharedDocumentsItem)
        ' This is tracked locally until SaveChanges. The set name must match the SharedDocuments
        ' query.
        MyBase.AddObject("SharedDocuments", sharedDocumentsItem)
    End Sub

    '''<summary>
    ''' There are no comments for SiteAssets in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToSiteAssets(ByVal siteAssetsItem As SiteAssetsItem)
        MyBase.AddObject("SiteAssets", siteAssetsItem)
    End Sub

    '''<summary>
    ''' There are no comments for SitePages in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToSitePages(ByVal sitePagesItem As SitePagesItem)
        MyBase.AddObject("SitePages", sitePagesItem)
    End Sub

    '''<summary>
    ''' There are no comments for SolutionGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToSolutionGallery(ByVal solutionGalleryItem As SolutionGalleryItem)
        MyBase.AddObject("SolutionGallery", solutionGalleryItem)
    End Sub

    '''<summary>
    ''' There are no comments for StyleLibrary in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToStyleLibrary(ByVal styleLibraryItem As StyleLibraryItem)
        MyBase.AddObject("StyleLibrary", styleLibraryItem)
    End Sub

    '''<summary>
    ''' There are no comments for Tasks in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToTasks(ByVal tasksItem As TasksItem)
        ' This is tracked locally until SaveChanges. The set name must match the Tasks query.
        MyBase.AddObject("Tasks", tasksItem)
    End Sub

    '''<summary>
    ''' There are no comments for TasksPriority in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToTasksPriority(ByVal tasksPriorityValue As TasksPriorityValue)
        MyBase.AddObject("TasksPriority", tasksPriorityValue)
    End Sub

    '''<summary>
    ''' There are no comments for TasksStatus in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToTasksStatus(ByVal tasksStatusValue As TasksStatusValue)
        MyBase.AddObject("TasksStatus", tasksStatusValue)
    End Sub

    '''<summary>
    ''' There are no comments for TeamDiscussion in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToTeamDiscussion(ByVal teamDiscussionItem As TeamDiscussionItem)
        MyBase.AddObject("TeamDiscussion", teamDiscussionItem)
    End Sub

    '''<summary>
    ''' There are no comments for ThemeGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToThemeGallery(ByVal themeGalleryItem As ThemeGalleryItem)
        MyBase.AddObject("ThemeGallery", themeGalleryItem)
    End Sub

    '''<summary>
    ''' There are no comments for UserInformationList in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToUserInformationList(ByVal userInformationListItem As UserInformationListItem)
        ' This is tracked locally until SaveChanges. The set name must match the
        ' UserInformationList query.
        MyBase.AddObject("UserInformationList", userInformationListItem)
    End Sub

    '''<summary>
    ''' There are no comments for WebPartGallery in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToWebPartGallery(ByVal webPartGalleryItem As WebPartGalleryItem)
        MyBase.AddObject("WebPartGallery", webPartGalleryItem)
    End Sub

    '''<summary>
    ''' There are no comments for WebPartGalleryGroup in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToWebPartGalleryGroup(ByVal webPartGalleryGroupValue As WebPartGalleryGroupValue)
        MyBase.AddObject("WebPartGalleryGroup", webPartGalleryGroupValue)
    End Sub

    '''<summary>
    ''' There are no comments for WebPartGalleryRecommendationSettings in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Sub AddToWebPartGalleryRecommendationSettings(ByVal webPartGalleryRecommendationSettingsValue As WebPartGalleryRecommendationSettingsValue)
        MyBase.AddObject("WebPartGalleryRecommendationSettings", webPartGalleryRecommendationSettingsValue)
    End Sub
End Class

''' <summary>
''' Modified is written to the Atom updated element and Title to the Atom title element. The True
''' argument keeps both values in the entry's property content as well, so readers that ignore the
''' Atom elements still see them. Id is the entity key, which the context uses to tell tracked items
''' apart.
''' </summary>
<Global.System.Data.Services.Common.EntityPropertyMapping("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True),
   Global.System.Data.Services.Common.EntityPropertyMapping("Title", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True),
   Global.System.Data.Services.Common.DataServiceKey("Id")>
Public Class AnnouncementsItem

    '''<summary>
    ''' Create a new AnnouncementsItem object.
    '''</summary>
    '''<param name="ID">Initial value of Id.</param>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateAnnouncementsItem(ByVal ID As Integer) As AnnouncementsItem
        ' The factory sets only the key. Every other property stays Nothing, and Attachments stays
        ' an empty collection.
        Dim item As AnnouncementsItem = New AnnouncementsItem()
        item.Id = ID
        Return item
    End Function

    '''<summary>
    ''' There are no comments for Property Id in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Id As Integer
    '''<summary>
    ''' There are no comments for Property ContentTypeID in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentTypeID() As String
        Get
            Return Me._ContentTypeID
        End Get
        Set(ByVal value As String)
            Me._ContentTypeID = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentTypeID As String
    '''<summary>
    ''' There are no comments for Property ContentType in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ContentType() As String
        Get
            Return Me._ContentType
        End Get
        Set(ByVal value As String)
            Me._ContentType = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ContentType As String
    '''<summary>
    ''' There are no comments for Property Title in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set(ByVal value As String)
            Me._Title = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Title As String
    '''<summary>
    ''' There are no comments for Property Modified in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Modified() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            ' Modified and Created are nullable, so an entry without these values still
            ' materializes.
            Return Me._Modified
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me._Modified = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Modified As Global.System.Nullable(Of Global.System.DateTime)
    '''<summary>
    ''' There are no comments for Property Created in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Created() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Created
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me._Created = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Created As Global.System.Nullable(Of Global.System.DateTime)
    '''<summary>
    ''' There are no comments for Property CreatedById in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedById() As Global.System.Nullable(Of Integer)
        Get
            ' CreatedById and the CreatedBy entity below have independent setters. Changing one
            ' does not update the other.
            Return Me._CreatedById
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me._CreatedById = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedById As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' There are no comments for Property ModifiedById in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedById() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ModifiedById
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me._ModifiedById = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedById As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' There are no comments for Property Owshiddenversion in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Owshiddenversion() As Global.System.Nullable(Of Integer)
        Get
            ' This is a plain nullable integer read and written as the server sends it; nothing
            ' here checks or increments it.
            Return Me._Owshiddenversion
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me._Owshiddenversion = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Owshiddenversion As Global.System.Nullable(Of Integer)
    '''<summary>
    ''' There are no comments for Property Version in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Version() As String
        Get
            Return Me._Version
        End Get
        Set(ByVal value As String)
            Me._Version = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Version As String
    '''<summary>
    ''' There are no comments for Property Path in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Path() As String
        Get
            Return Me._Path
        End Get
        Set(ByVal value As String)
            Me._Path = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Path As String
    '''<summary>
    ''' There are no comments for Property Body in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Body() As String
        Get
            Return Me._Body
        End Get
        Set(ByVal value As String)
            Me._Body = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Body As String
    '''<summary>
    ''' There are no comments for Property Expires in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Expires() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return Me._Expires
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            Me._Expires = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Expires As Global.System.Nullable(Of Global.System.DateTime)
    '''<summary>
    ''' There are no comments for Property CreatedBy in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedBy() As UserInformationListItem
        Get
            ' CreatedBy and ModifiedBy refer to entities of the user information set. They stay
            ' Nothing unless the query expands them or they are loaded separately.
            Return Me._CreatedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._CreatedBy = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedBy As UserInformationListItem
    '''<summary>
    ''' There are no comments for Property ModifiedBy in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedBy() As UserInformationListItem
        Get
            Return Me._ModifiedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._ModifiedBy = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedBy As UserInformationListItem
    '''<summary>
    ''' There are no comments for Property Attachments in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Attachments() As Global.System.Collections.ObjectModel.Collection(Of AttachmentsItem)
        Get
            ' Reading Attachments never returns Nothing, because the field starts as an empty
            ' collection and the setter below ignores Nothing.
            Return Me._Attachments
        End Get
        Set(ByVal value As Global.System.Collections.ObjectModel.Collection(Of AttachmentsItem))
            ' Assigning Nothing leaves the current collection in place, which keeps the non-null
            ' rule for code that adds to it.
            If (Not (value) Is Nothing) Then
                Me._Attachments = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starting with an empty collection lets items built through the factory add attachments
    ''' without allocating a list first.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Attachments As Global.System.Collections.ObjectModel.Collection(Of AttachmentsItem) = New Global.System.Collections.ObjectModel.Collection(Of AttachmentsItem)()
End Class

''' <summary>
''' HasStream makes each attachment a media entity. Its file content travels as a separate stream
''' and is not one of the properties below. Name is also written as the Atom title. The key has
''' three parts, so two attachments with the same Name on the same item of the same set have the
''' same identity.
''' </summary>
<Global.System.Data.Services.Common.HasStream,
    Global.System.Data.Services.Common.EntityPropertyMapping("Name", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True),
    Global.System.Data.Services.Common.DataServiceKey("EntitySet", "ItemId", "Name")>
Public Class AttachmentsItem

    '''<summary>
    ''' Create a new AttachmentsItem object.
    '''</summary>
    '''<param name="entitySet">Initial value of EntitySet.</param>
    '''<param name="itemId">Initial value of ItemId.</param>
    '''<param name="name">Initial value of Name.</param>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateAttachmentsItem(ByVal entitySet As String, ByVal itemId As Integer, ByVal name As String) As AttachmentsItem
        ' The factory sets all three key parts. An attachment built any other way must have
        ' EntitySet, ItemId and Name set before it is tracked, or its key is incomplete.
        Dim item As AttachmentsItem = New AttachmentsItem()
        item.EntitySet = entitySet
        item.ItemId = itemId
        item.Name = name
        Return item
    End Function

    '''<summary>
    ''' There are no comments for Property EntitySet in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property EntitySet() As String
        Get
            ' EntitySet is part of the key. It names the set that holds the item owning this
            ' attachment.
            Return Me._EntitySet
        End Get
        Set(ByVal value As String)
            Me._EntitySet = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _EntitySet As String
    '''<summary>
    ''' There are no comments for Property ItemId in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ItemId() As Integer
        Get
            ' ItemId is part of the key. Together with EntitySet it picks the owning item.
            Return Me._ItemId
        End Get
        Set(ByVal value As Integer)
            Me._ItemId = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ItemId As Integer
    '''<summary>
    ''' There are no comments for Property Name in the schema.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Name() As String
        Get
            ' Name is the third key part and is also mapped to the Atom title. Changing it on a
            ' tracked entity changes its identity.
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Name As String
End Class
End Namespace

' Bridges the EmployeeVacationsData entity types to the item types of a TeamSiteDataContext.
' Calendar pairs with CalendarItem, and UserInformationList pairs with UserInformationListItem.
' Query methods expose each set as an IQueryable, and the single-item lookups filter the all-items
' query by Id. ConvertEntity copies each outgoing entity field by field into a new item object,
' and UpdateResult copies a returned item back onto the same entity, including fields the outgoing
' copy leaves out. ConvertType, ConvertProperty and ConvertEntity must agree on the pairing and on
' renamed fields, notably Category, which the item side calls CategoryValue.
Option Strict Off
Option Explicit On

Imports System
Imports System.Linq

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.ServerGenerated
Imports Microsoft.LightSwitch.Server
Imports Microsoft.LightSwitch.Internal

Namespace LightSwitchApplication.Implementation
    ''' <summary>
    ''' The two type arguments fix the object context that CreateObjectContext builds and the
    ''' TeamSiteDataContext nested in the same EmployeeVacationsDataService as the item types that
    ''' ConvertType returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Class EmployeeVacationsDataServiceImplementation
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.AstoriaDataServiceImplementation(Of Global.EmployeeVacationsData.Implementation.EmployeeVacationsDataObjectContext, Global.EmployeeVacationsData.EmployeeVacationsDataService.TeamSiteDataContext)


        ''' <summary>
        ''' Only forwards the data service to the base class; the instance keeps no state of its
        ''' own.
        ''' </summary>
        Public Sub New(ByVal dataService As Microsoft.LightSwitch.IDataService)
            MyBase.New(dataService)
        End Sub

        ''' <summary>
        ''' Filters the query named Calendars_All by Id. When Id has no value, the HasValue guard
        ''' makes the predicate false for every row, so the result is empty rather than an error.
        ''' For example, Id = 7 keeps only the calendar whose Id is 7. The result stays an
        ''' IQueryable, so no check for exactly one row happens here.
        ''' </summary>
        Public Function Calendars_Single(ByVal Id As Global.System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendars_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function

        ''' <summary>
        ''' Uses exactly the same filter as Calendars_Single and returns the filtered IQueryable
        ''' unchanged, so nothing in this method distinguishes the two.
        ''' </summary>
        Public Function Calendars_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendars_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function

        ''' <summary>
        ''' Root query for calendars, built over the entity set named Calendar. The Single variants
        ''' above refer to the string Calendars_All, which matches this method's name, so renaming
        ''' one means renaming the other.
        ''' </summary>
        Public Function Calendars_All() As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.Calendar)
            Return MyBase.CreateQuery(Of Global.EmployeeVacationsData.Implementation.Calendar)("Calendar").AsQueryable()
        End Function

        ''' <summary>
        ''' Same pattern as Calendars_Single: a missing Id gives an empty result, and otherwise only
        ''' rows with an equal Id remain.
        ''' </summary>
        Public Function UserInformationLists_Single(ByVal Id As Global.System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationLists_All").Where(Function(u) Id.HasValue AndAlso (u.Id = Id))
        End Function

        ''' <summary>
        ''' Identical filter to UserInformationLists_Single.
        ''' </summary>
        Public Function UserInformationLists_SingleOrDefault(ByVal Id As Global.System.Nullable(Of Integer)) As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return Me.GetQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationLists_All").Where(Function(u) Id.HasValue AndAlso (u.Id = Id))
        End Function

        ''' <summary>
        ''' Root query over the UserInformationList entity set, named by the string
        ''' UserInformationLists_All in the two methods above.
        ''' </summary>
        Public Function UserInformationLists_All() As System.Linq.IQueryable(Of Global.EmployeeVacationsData.Implementation.UserInformationList)
            Return MyBase.CreateQuery(Of Global.EmployeeVacationsData.Implementation.UserInformationList)("UserInformationList").AsQueryable()
        End Function

        ''' <summary>
        ''' Creates empty instances of the two entity types this service owns, and any other type is
        ''' passed to the base class. Types are compared with Is, so only the exact types match.
        ''' </summary>
        Protected Overrides Function CreateObject(ByVal type As System.Type) As Object
            If type Is GetType(Global.EmployeeVacationsData.Implementation.Calendar) Then
                Return New Global.EmployeeVacationsData.Implementation.Calendar()
            ElseIf type Is GetType(Global.EmployeeVacationsData.Implementation.UserInformationList) Then
                Return New Global.EmployeeVacationsData.Implementation.UserInformationList()
            End If
            Return MyBase.CreateObject(type)
        End Function

        ''' <summary>
        ''' Builds the Entity Framework object context from three inputs: the connection named
        ''' EmployeeVacationsData, the conceptual (csdl), storage (ssdl) and mapping (msl) metadata
        ''' embedded as resources, and the SQL Server client provider. The resource names must match
        ''' the names of the embedded model files.
        ''' </summary>
        Protected Overrides Function CreateObjectContext() As Global.EmployeeVacationsData.Implementation.EmployeeVacationsDataObjectContext
            Return New Global.EmployeeVacationsData.Implementation.EmployeeVacationsDataObjectContext(MyBase.GetEntityConnectionString("EmployeeVacationsData", "res://*/EmployeeVacationsData.csdl|res://*/EmployeeVacationsData.ssdl|res://*/EmployeeVacationsData.msl", "System.Data.SqlClient"))
        End Function

        ''' <summary>
        ''' Unlike CreateObject, this method has no base-class fallback: any T other than the two
        ''' matched types yields Nothing.
        ''' </summary>
        Protected Overrides Function CreateEntityImplementation(Of T As Class)() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            If GetType(T).Equals(GetType(Calendar)) Then
                Return New Global.EmployeeVacationsData.Implementation.Calendar()
            ElseIf GetType(T).Equals(GetType(UserInformationList)) Then
                Return New Global.EmployeeVacationsData.Implementation.UserInformationList()
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Same name as the first argument to GetEntityConnectionString in CreateObjectContext, so
        ''' keep the two in step when renaming the connection.
        ''' </summary>
        Protected Overrides ReadOnly Property WebConfigurationConnectionStringName() As String
            Get
                Return "EmployeeVacationsData"
            End Get
        End Property

        ''' <summary>
        ''' Maps each entity type to the item type that stands for it on the TeamSiteDataContext
        ''' side, and other types go to the base class. ConvertEntity and UpdateResult rely on the
        ''' same pairing, so a new entity needs a branch in each of them.
        ''' </summary>
        Protected Overrides Function ConvertType(ByVal outerType As System.Type) As System.Type
            If outerType Is GetType(Global.EmployeeVacationsData.Implementation.Calendar) Then
                Return GetType(Global.EmployeeVacationsData.EmployeeVacationsDataService.CalendarItem)
            ElseIf outerType Is GetType(Global.EmployeeVacationsData.Implementation.UserInformationList) Then
                Return GetType(Global.EmployeeVacationsData.EmployeeVacationsDataService.UserInformationListItem)
            End If

            Return MyBase.ConvertType(outerType)
        End Function

        ''' <summary>
        ''' Renames only Calendar's Category property, to CategoryValue, matching the field copied
        ''' in ConvertEntity and UpdateResult. Every other Calendar property, and every
        ''' UserInformationList property, is resolved by the base class. For example, Calendar.Title
        ''' goes to the base, while Calendar.Category returns "CategoryValue".
        ''' </summary>
        Protected Overrides Function ConvertProperty(ByVal outerProperty As System.Reflection.PropertyInfo) As System.String
            If GetType(Global.EmployeeVacationsData.Implementation.Calendar).Equals(outerProperty.DeclaringType) Then
                Select Case outerProperty.Name
                    Case "Category"
                        Return "CategoryValue"
                End Select
            End If

            Return MyBase.ConvertProperty(outerProperty)
        End Function

        ''' <summary>
        ''' Builds a fresh item object from an entity by copying fields one at a time, leaving the
        ''' entity itself unchanged. Only the listed fields are sent; ContentTypeID, Modified,
        ''' Created, Owshiddenversion, Version and Path are not copied here, though UpdateResult
        ''' reads them back. Anything that is neither entity type returns Nothing, with no
        ''' base-class fallback.
        ''' </summary>
        Protected Overrides Function ConvertEntity(ByVal outerEntity As Object) As Object
            Dim concrete_Calendar As Global.EmployeeVacationsData.Implementation.Calendar = TryCast(outerEntity, Global.EmployeeVacationsData.Implementation.Calendar)
            If Not concrete_Calendar Is Nothing Then
                Dim innerEntity As New Global.EmployeeVacationsData.EmployeeVacationsDataService.CalendarItem()
                innerEntity.Title = concrete_Calendar.Title
                innerEntity.Location = concrete_Calendar.Location
                innerEntity.StartTime = concrete_Calendar.StartTime
                innerEntity.EndTime = concrete_Calendar.EndTime
                innerEntity.Description = concrete_Calendar.Description
                innerEntity.AllDayEvent = concrete_Calendar.AllDayEvent
                innerEntity.Recurrence = concrete_Calendar.Recurrence
                innerEntity.Workspace = concrete_Calendar.Workspace
                ' The one field whose name differs between the two sides, matching
                ' ConvertProperty.
                innerEntity.CategoryValue = concrete_Calendar.Category
                innerEntity.LastName = concrete_Calendar.LastName
                innerEntity.ContentType = concrete_Calendar.ContentType
                innerEntity.Id = concrete_Calendar.Id
                innerEntity.CreatedById = concrete_Calendar.CreatedById
                innerEntity.ModifiedById = concrete_Calendar.ModifiedById
                Return innerEntity
            End If
            ' Reached only when the object is not a Calendar. User entries send their profile
            ' fields, Id, CreatedById and ModifiedById, but not ContentTypeID, Account,
            ' IsSiteAdmin or Deleted.
            Dim concrete_UserInformationList As Global.EmployeeVacationsData.Implementation.UserInformationList = TryCast(outerEntity, Global.EmployeeVacationsData.Implementation.UserInformationList)
            If Not concrete_UserInformationList Is Nothing Then
                Dim innerEntity As New Global.EmployeeVacationsData.EmployeeVacationsDataService.UserInformationListItem()
                innerEntity.ContentType = concrete_UserInformationList.ContentType
                innerEntity.Name = concrete_UserInformationList.Name
                innerEntity.EMail = concrete_UserInformationList.EMail
                innerEntity.MobileNumber = concrete_UserInformationList.MobileNumber
                innerEntity.AboutMe = concrete_UserInformationList.AboutMe
                innerEntity.SIPAddress = concrete_UserInformationList.SIPAddress
                innerEntity.Picture = concrete_UserInformationList.Picture
                innerEntity.Department = concrete_UserInformationList.Department
                innerEntity.JobTitle = concrete_UserInformationList.JobTitle
                innerEntity.Id = concrete_UserInformationList.Id
                innerEntity.CreatedById = concrete_UserInformationList.CreatedById
                innerEntity.ModifiedById = concrete_UserInformationList.ModifiedById
                Return innerEntity
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Copies every listed field of a returned item back onto the entity, so the item's values,
        ''' including Id, Created, Modified and Version, replace the entity's. The two objects must
        ''' form a matching pair: a Calendar with a UserInformationListItem fails the first test,
        ''' fails the second and goes to the base class.
        ''' </summary>
        Protected Overrides Sub UpdateResult(ByVal outerEntity As Object, ByVal innerResult As Object)
            Dim concrete_Calendar As Global.EmployeeVacationsData.Implementation.Calendar = TryCast(outerEntity, Global.EmployeeVacationsData.Implementation.Calendar)
            Dim inner_Calendar As Global.EmployeeVacationsData.EmployeeVacationsDataService.CalendarItem = TryCast(innerResult, Global.EmployeeVacationsData.EmployeeVacationsDataService.CalendarItem)
            If Not concrete_Calendar Is Nothing AndAlso Not inner_Calendar Is Nothing Then
                concrete_Calendar.Title = inner_Calendar.Title
                concrete_Calendar.Location = inner_Calendar.Location
                concrete_Calendar.StartTime = inner_Calendar.StartTime
                concrete_Calendar.EndTime = inner_Calendar.EndTime
                concrete_Calendar.Description = inner_Calendar.Description
                concrete_Calendar.AllDayEvent = inner_Calendar.AllDayEvent
                concrete_Calendar.Recurrence = inner_Calendar.Recurrence
                concrete_Calendar.Workspace = inner_Calendar.Workspace
                ' Reverses the Category to CategoryValue rename.
                concrete_Calendar.Category = inner_Calendar.CategoryValue
                concrete_Calendar.LastName = inner_Calendar.LastName
                concrete_Calendar.ContentType = inner_Calendar.ContentType
                concrete_Calendar.ContentTypeID = inner_Calendar.ContentTypeID
                concrete_Calendar.Id = inner_Calendar.Id
                concrete_Calendar.Modified = inner_Calendar.Modified
                concrete_Calendar.Created = inner_Calendar.Created
                concrete_Calendar.Owshiddenversion = inner_Calendar.Owshiddenversion
                concrete_Calendar.Version = inner_Calendar.Version
                concrete_Calendar.Path = inner_Calendar.Path
                concrete_Calendar.CreatedById = inner_Calendar.CreatedById
                concrete_Calendar.ModifiedById = inner_Calendar.ModifiedById
            Else
                ' Runs whenever the Calendar pair test fails, including when only one of the two
                ' objects is a Calendar.
                Dim concrete_UserInformationList As Global.EmployeeVacationsData.Implementation.UserInformationList = TryCast(outerEntity, Global.EmployeeVacationsData.Implementation.UserInformationList)
                Dim inner_UserInformationList As Global.EmployeeVacationsData.EmployeeVacationsDataService.UserInformationListItem = TryCast(innerResult, Global.EmployeeVacationsData.EmployeeVacationsDataService.UserInformationListItem)
                If Not concrete_UserInformationList Is Nothing AndAlso Not inner_UserInformationList Is Nothing Then
                    concrete_UserInformationList.ContentType = inner_UserInformationList.ContentType
                    concrete_UserInformationList.Name = inner_UserInformationList.Name
                    concrete_UserInformationList.EMail = inner_UserInformationList.EMail
                    concrete_UserInformationList.MobileNumber = inner_UserInformationList.MobileNumber
                    concrete_UserInformationList.AboutMe = inner_UserInformationList.AboutMe
                    concrete_UserInformationList.SIPAddress = inner_UserInformationList.SIPAddress
                    concrete_UserInformationList.Picture = inner_UserInformationList.Picture
                    concrete_UserInformationList.Department = inner_UserInformationList.Department
                    concrete_UserInformationList.JobTitle = inner_UserInformationList.JobTitle
                    concrete_UserInformationList.Id = inner_UserInformationList.Id
                    concrete_UserInformationList.ContentTypeID = inner_UserInformationList.ContentTypeID
                    concrete_UserInformationList.Modified = inner_UserInformationList.Modified
                    concrete_UserInformationList.Created = inner_UserInformationList.Created
                    concrete_UserInformationList.Owshiddenversion = inner_UserInformationList.Owshiddenversion
                    concrete_UserInformationList.Version = inner_UserInformationList.Version
                    concrete_UserInformationList.Path = inner_UserInformationList.Path
                    ' Account, IsSiteAdmin and Deleted come back from the item, although
                    ' ConvertEntity never sends them.
                    concrete_UserInformationList.Account = inner_UserInformationList.Account
                    concrete_UserInformationList.IsSiteAdmin = inner_UserInformationList.IsSiteAdmin
                    concrete_UserInformationList.Deleted = inner_UserInformationList.Deleted
                    concrete_UserInformationList.CreatedById = inner_UserInformationList.CreatedById
                    concrete_UserInformationList.ModifiedById = inner_UserInformationList.ModifiedById
                Else
                    ' Any other pairing, including one where either argument is Nothing, is left
                    ' to the base class.
                    MyBase.UpdateResult(outerEntity, innerResult)
                End If
            End If
        End Sub

    End Class
End Namespace

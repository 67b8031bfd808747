' Defines client-side entity types for an OData feed read through WCF Data Services: a user entry,
' a web-part gallery entry, and two single-string value types used by the gallery entry for its
' group and recommendation settings. Each type is a plain set of fields behind get/set properties
' that raise no change events. Each type has a static Create method that sets only the key. Class
' attributes tell the data services client which property is the key and which properties also
' fill the Atom entry's title and updated elements. Both item types link back to
' UserInformationListItem for creator and modifier, and their collection-valued links start as
' empty collections that cannot be replaced by Nothing.
Imports System
Imports System.CodeDom.Compiler
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data.Services
Imports System.Data.Services.Common

Namespace EmployeeVacationsData.EmployeeVacationsDataService
	
    ''' <summary>
    ''' Id is the entity key, Name also fills the Atom entry title, and Modified fills its updated
    ''' element. The final True keeps both values in the entry content as well, so they still travel
    ''' as ordinary properties. The attributes refer to properties by string name, so renaming a
    ''' property without changing the matching string breaks the mapping.
    ''' </summary>
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", System.Data.Services.Common.SyndicationItemProperty.Updated, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    <System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Name", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    Public Class UserInformationListItem
        
        Inherits Object
        
        ''' <summary>
        ''' Backing field for the key named by DataServiceKeyAttribute. As a non-nullable Integer it
        ''' reads 0 until set, which is why the Create factory takes it as its only argument.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Id As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentTypeID As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentType As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Name As String
        
        ''' <summary>
        ''' Date and number fields are Nullable so an entry that omits a value, or sends null, can
        ''' be held without inventing a default such as DateTime.MinValue or 0.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Modified As System.Nullable(Of DateTime)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Created As System.Nullable(Of DateTime)
        
        ''' <summary>
        ''' Holds the raw foreign key of the creating user, while _CreatedBy holds the linked entity
        ''' itself. Neither setter updates the other, so a caller that changes one must change both
        ''' to keep them consistent.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedById As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedById As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Owshiddenversion As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Version As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Path As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Account As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _EMail As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _MobileNumber As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _AboutMe As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _SIPAddress As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _IsSiteAdmin As System.Nullable(Of Boolean)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Deleted As System.Nullable(Of Boolean)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Picture As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Department As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _JobTitle As String
        
        ''' <summary>
        ''' A self-referencing link: a user entry can point to another user entry as its creator. It
        ''' is Nothing until assigned, and nothing in this class fills it from CreatedById.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedBy As UserInformationListItem
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedBy As UserInformationListItem
        
        ''' <summary>
        ''' Starts as an empty collection, and the property setter refuses Nothing, so code reading
        ''' Attachments never has to test for Nothing before iterating or adding.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Attachments As Collection(Of AttachmentsItem) = New Collection(Of AttachmentsItem)()
        
        ''' <summary>
        ''' Builds an entry with only its key set, and every other member keeps its default: Nothing
        ''' for strings, links and nullables, and an empty Attachments collection. For example,
        ''' CreateUserInformationListItem(7) gives Id = 7 and Name = Nothing. The assignment goes
        ''' through the Id property setter, not the field.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateUserInformationListItem(ID As Integer) As UserInformationListItem
            Dim item As UserInformationListItem = New UserInformationListItem()
            item.Id = ID
            Return item
        End Function
        
        ''' <summary>
        ''' The key named in DataServiceKeyAttribute("Id"). The setter does no validation, so 0 or
        ''' negative values are stored as given.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Id As Integer
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
            End Set
        End Property
        
        ''' <summary>
        ''' Strings such as this one are passed through as received: no setter in this class checks
        ''' length, format or Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ContentTypeID As String
            Get
                Return Me._ContentTypeID
            End Get
            Set
                Me._ContentTypeID = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ContentType As String
            Get
                Return Me._ContentType
            End Get
            Set
                Me._ContentType = value
            End Set
        End Property
        
        ''' <summary>
        ''' Besides being an ordinary property, Name supplies the Atom title through the class-level
        ''' mapping, so setting it also changes what the entry carries as its title.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Name As String
            Get
                Return Me._Name
            End Get
            Set
                Me._Name = value
            End Set
        End Property
        
        ''' <summary>
        ''' Mapped to the Atom updated element by the class attribute, so the same value appears
        ''' there and in the entry content.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Modified As System.Nullable(Of DateTime)
            Get
                Return Me._Modified
            End Get
            Set
                Me._Modified = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Created As System.Nullable(Of DateTime)
            Get
                Return Me._Created
            End Get
            Set
                Me._Created = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable foreign key for the creator. Nothing means no value, which stays distinct from
        ''' 0 because the type is Nullable(Of Integer).
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedById As System.Nullable(Of Integer)
            Get
                Return Me._CreatedById
            End Get
            Set
                Me._CreatedById = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedById As System.Nullable(Of Integer)
            Get
                Return Me._ModifiedById
            End Get
            Set
                Me._ModifiedById = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable Integer stored unchanged; no code here compares or increments it.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Owshiddenversion As System.Nullable(Of Integer)
            Get
                Return Me._Owshiddenversion
            End Get
            Set
                Me._Owshiddenversion = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Version As String
            Get
                Return Me._Version
            End Get
            Set
                Me._Version = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Path As String
            Get
                Return Me._Path
            End Get
            Set
                Me._Path = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Account As String
            Get
                Return Me._Account
            End Get
            Set
                Me._Account = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property EMail As String
            Get
                Return Me._EMail
            End Get
            Set
                Me._EMail = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property MobileNumber As String
            Get
                Return Me._MobileNumber
            End Get
            Set
                Me._MobileNumber = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property AboutMe As String
            Get
                Return Me._AboutMe
            End Get
            Set
                Me._AboutMe = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property SIPAddress As String
            Get
                Return Me._SIPAddress
            End Get
            Set
                Me._SIPAddress = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property IsSiteAdmin As System.Nullable(Of Boolean)
            Get
                Return Me._IsSiteAdmin
            End Get
            Set
                Me._IsSiteAdmin = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nullable Boolean has three states: True, False and Nothing. Code that tests it in an
        ''' If treats Nothing as False, so a caller must decide whether a missing value should mean
        ''' the same as False.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Deleted As System.Nullable(Of Boolean)
            Get
                Return Me._Deleted
            End Get
            Set
                Me._Deleted = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Picture As String
            Get
                Return Me._Picture
            End Get
            Set
                Me._Picture = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Department As String
            Get
                Return Me._Department
            End Get
            Set
                Me._Department = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property JobTitle As String
            Get
                Return Me._JobTitle
            End Get
            Set
                Me._JobTitle = value
            End Set
        End Property
        
        ''' <summary>
        ''' Link to the creating user. The getter returns the stored reference and loads nothing, so
        ''' it is Nothing until something assigns it.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedBy() As UserInformationListItem
            Get
                Return Me._CreatedBy
            End Get
            Set
                Me._CreatedBy = value
            End Set
        End Property
        
        ''' <summary>
        ''' Modifier link, paired with ModifiedById the same way CreatedBy is paired with
        ''' CreatedById. Assigning one leaves the other untouched.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedBy() As UserInformationListItem
            Get
                Return Me._ModifiedBy
            End Get
            Set
                Me._ModifiedBy = value
            End Set
        End Property
        
        ''' <summary>
        ''' The initializer and the setter guard below mean the getter never returns Nothing, so
        ''' callers may add to the collection directly.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Attachments() As Collection(Of AttachmentsItem)
            Get
                Return Me._Attachments
            End Get
            Set
                ' A Nothing value is ignored rather than stored, so assigning Nothing keeps the
                ' previous collection and its items. A non-Nothing value replaces the old
                ' collection by reference; its items are not copied.
                If (Not (value) Is Nothing) Then
                    Me._Attachments = value
                End If
            End Set
        End Property
    End Class
	
    ''' <summary>
    ''' Same key and updated mapping as the user entry, but here Title, not Name, becomes the Atom
    ''' title. HasStreamAttribute marks the entry as a media link entry, so besides these properties
    ''' it has a binary stream that is read and written separately from the entry.
    ''' </summary>
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", System.Data.Services.Common.SyndicationItemProperty.Updated, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    <System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
    <System.Data.Services.Common.HasStreamAttribute>  _
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Title", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    Public Class WebPartGalleryItem
        
        Inherits Object
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Id As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentTypeID As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentType As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Created As System.Nullable(Of DateTime)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedById As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Modified As System.Nullable(Of DateTime)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedById As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CopySource As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ApprovalStatus As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Path As String
        
        ''' <summary>
        ''' Foreign key of the user the entry is checked out to, or Nothing when no value is
        ''' present. It is paired with _CheckedOutTo like the created-by fields, and nothing keeps
        ''' the two in step.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutToId As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Name As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _VirusStatus As String
        
        ''' <summary>
        ''' Nothing here means no value was supplied, which is not the same as False.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _IsCurrentVersion As System.Nullable(Of Boolean)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Owshiddenversion As System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Version As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Title As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Description As String
        
        ''' <summary>
        ''' A plain string that sits alongside the _Group link below, whose target is keyed by its
        ''' own Value string. They are separate fields, and no setter copies one into the other.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _GroupValue As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedBy As UserInformationListItem
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedBy As UserInformationListItem
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutTo As UserInformationListItem
        
        ''' <summary>
        ''' Link to a WebPartGalleryGroupValue, a single-string type keyed by that string.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Group As WebPartGalleryGroupValue
        
        ''' <summary>
        ''' Multi-valued link to settings values. Like Attachments on the user entry, it starts as
        ''' an empty collection and its setter guards against Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _RecommendationSettings As Collection(Of WebPartGalleryRecommendationSettingsValue) = New Collection(Of WebPartGalleryRecommendationSettingsValue)()
        
        ''' <summary>
        ''' Key-only factory like CreateUserInformationListItem. For example,
        ''' CreateWebPartGalleryItem(12) returns an entry with Id = 12, an empty
        ''' RecommendationSettings collection, and every other member at its default.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateWebPartGalleryItem(ID As Integer) As WebPartGalleryItem
            Dim item As WebPartGalleryItem = New WebPartGalleryItem()
            item.Id = ID
            Return item
        End Function
        
        ''' <summary>
        ''' Key property of the gallery entry, named by DataServiceKeyAttribute("Id"). It is a plain
        ''' assignment with no validation.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Id As Integer
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ContentTypeID As String
            Get
                Return Me._ContentTypeID
            End Get
            Set
                Me._ContentTypeID = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ContentType As String
            Get
                Return Me._ContentType
            End Get
            Set
                Me._ContentType = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Created As System.Nullable(Of DateTime)
            Get
                Return Me._Created
            End Get
            Set
                Me._Created = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedById As System.Nullable(Of Integer)
            Get
                Return Me._CreatedById
            End Get
            Set
                Me._CreatedById = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also the source of the Atom updated element for gallery entries, through the class
        ''' attribute.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Modified As System.Nullable(Of DateTime)
            Get
                Return Me._Modified
            End Get
            Set
                Me._Modified = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedById As System.Nullable(Of Integer)
            Get
                Return Me._ModifiedById
            End Get
            Set
                Me._ModifiedById = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CopySource As String
            Get
                Return Me._CopySource
            End Get
            Set
                Me._CopySource = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ApprovalStatus As String
            Get
                Return Me._ApprovalStatus
            End Get
            Set
                Me._ApprovalStatus = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Path As String
            Get
                Return Me._Path
            End Get
            Set
                Me._Path = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CheckedOutToId As System.Nullable(Of Integer)
            Get
                Return Me._CheckedOutToId
            End Get
            Set
                Me._CheckedOutToId = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Name As String
            Get
                Return Me._Name
            End Get
            Set
                Me._Name = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property VirusStatus As String
            Get
                Return Me._VirusStatus
            End Get
            Set
                Me._VirusStatus = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property IsCurrentVersion As System.Nullable(Of Boolean)
            Get
                Return Me._IsCurrentVersion
            End Get
            Set
                Me._IsCurrentVersion = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Owshiddenversion As System.Nullable(Of Integer)
            Get
                Return Me._Owshiddenversion
            End Get
            Set
                Me._Owshiddenversion = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Version As String
            Get
                Return Me._Version
            End Get
            Set
                Me._Version = value
            End Set
        End Property
        
        ''' <summary>
        ''' Title feeds the Atom title element through the class-level mapping, while Name here is
        ''' an ordinary property. This is the reverse of UserInformationListItem, where Name is the
        ''' mapped one.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Title As String
            Get
                Return Me._Title
            End Get
            Set
                Me._Title = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Description As String
            Get
                Return Me._Description
            End Get
            Set
                Me._Description = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set independently of Group. No code here checks that this string matches Group.Value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property GroupValue As String
            Get
                Return Me._GroupValue
            End Get
            Set
                Me._GroupValue = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creator link that reuses the user entry type. The gallery entry holds only a reference,
        ''' not copied user fields, and the reference is Nothing until assigned.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedBy() As UserInformationListItem
            Get
                Return Me._CreatedBy
            End Get
            Set
                Me._CreatedBy = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedBy() As UserInformationListItem
            Get
                Return Me._ModifiedBy
            End Get
            Set
                Me._ModifiedBy = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checked-out user as an entity reference. With this link, a gallery entry can hold up to
        ''' three user links (creator, modifier, checked-out user), each Nothing until assigned.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CheckedOutTo() As UserInformationListItem
            Get
                Return Me._CheckedOutTo
            End Get
            Set
                Me._CheckedOutTo = value
            End Set
        End Property
        
        ''' <summary>
        ''' Group link. Its setter stores the reference only and neither reads nor writes
        ''' GroupValue.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Group() As WebPartGalleryGroupValue
            Get
                Return Me._Group
            End Get
            Set
                Me._Group = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property RecommendationSettings() As Collection(Of WebPartGalleryRecommendationSettingsValue)
            Get
                Return Me._RecommendationSettings
            End Get
            Set
                ' Same guard as Attachments: Nothing is dropped and the existing collection is
                ' kept, so RecommendationSettings is never Nothing.
                If (Not (value) Is Nothing) Then
                    Me._RecommendationSettings = value
                End If
            End Set
        End Property
    End Class
	
    ''' <summary>
    ''' A single-string entity whose Value is both its key and the source of its Atom title. The
    ''' string itself identifies the entry, so an instance whose Value is Nothing has no usable key.
    ''' </summary>
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Value", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    <System.Data.Services.Common.DataServiceKeyAttribute("Value")>  _
    Public Class WebPartGalleryGroupValue
        
        Inherits Object
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Value As String
        
        ''' <summary>
        ''' Sets the key and nothing else, since Value is the only field. For example,
        ''' CreateWebPartGalleryGroupValue("A") returns an object whose Value is "A".
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateWebPartGalleryGroupValue(value As String) As WebPartGalleryGroupValue
            Dim groupValue As WebPartGalleryGroupValue = New WebPartGalleryGroupValue()
            groupValue.Value = value
            Return groupValue
        End Function
        
        ''' <summary>
        ''' Key and title at once. The setter accepts any string, including Nothing or an empty
        ''' string, without checking.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Value As String
            Get
                Return Me._Value
            End Get
            Set
                Me._Value = value
            End Set
        End Property
    End Class
	
    ''' <summary>
    ''' Built the same way as WebPartGalleryGroupValue: one string that is both key and Atom title.
    ''' Instances of it fill WebPartGalleryItem.RecommendationSettings.
    ''' </summary>
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Value", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    <System.Data.Services.Common.DataServiceKeyAttribute("Value")>  _
    Public Class WebPartGalleryRecommendationSettingsValue
        
        Inherits Object
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Value As String
        
        ''' <summary>
        ''' Key-only factory; as with the group type, the one argument becomes both identity and
        ''' title.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateWebPartGalleryRecommendationSettingsValue(value As String) As WebPartGalleryRecommendationSettingsValue
            Dim settingsValue As WebPartGalleryRecommendationSettingsValue = New WebPartGalleryRecommendationSettingsValue()
            settingsValue.Value = value
            Return settingsValue
        End Function
        
        ''' <summary>
        ''' Changing Value after the instance is in use also changes its key, because
        ''' DataServiceKeyAttribute names this same property.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Value As String
            Get
                Return Me._Value
            End Get
            Set
                Me._Value = value
            End Set
        End Property
    End Class
End Namespace

Namespace EmployeeVacationsData.EmployeeVacationsDataService

#Region "Base Entities"


#Region "ThemeGalleryItem Class"
'ThemeGalleryItem  
<Global.System.Data.Services.Common.HasStreamAttribute(), Global.System.Data.Services.Common.DataServiceKeyAttribute("Id"), Global.System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True)> _
Public Class ThemeGalleryItem
#Region "Generated Constructors"

    ''' <summary>
    ''' Creates an instance of ThemeGalleryItem
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Shared Function CreateThemeGalleryItem(ByVal ID As Integer) As ThemeGalleryItem
        ' ThemeGalleryItem is a media entry. HasStream means each item carries a binary stream
        ' besides these properties, and that stream is read and written through the data service
        ' context rather than any property here. The item is keyed by Id, and only Modified has an
        ' Atom mapping, so no property feeds the Atom title.
        Dim o As ThemeGalleryItem = New ThemeGalleryItem()
        ' Only Id is set. Name, Path and the other properties stay Nothing, and no stream is
        ' attached by this call.
        o.Id = ID
        Return o
    End Function

#End Region

#Region "Generated Properties"
    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Id() As Integer
        Get
            ' Id is a plain Integer and reads 0 until it is assigned.
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            Me._Id = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Id As Integer
    ''' <summary>
    ''' There are no comments for Property ContentTypeID in the schema.
    ''' </summary>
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
    ''' <summary>
    ''' There are no comments for Property ContentType in the schema.
    ''' </summary>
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
    ''' <summary>
    ''' There are no comments for Property Created in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me._Created
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Created = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Created As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property CreatedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedById() As System.Nullable(Of Integer)
        Get
            Return Me._CreatedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CreatedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Modified in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Modified() As System.Nullable(Of Date)
        Get
            ' Modified is the only value mapped to the Atom updated element for this type. Nothing
            ' means no value was received or set.
            Return Me._Modified
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me._Modified = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Modified As System.Nullable(Of Date)
    ''' <summary>
    ''' There are no comments for Property ModifiedById in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ModifiedById() As System.Nullable(Of Integer)
        Get
            Return Me._ModifiedById
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._ModifiedById = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ModifiedById As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property CopySource in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CopySource() As String
        Get
            ' CopySource is kept as a plain String. No property in this class reads or derives
            ' anything from it.
            Return Me._CopySource
        End Get
        Set(ByVal value As String)
            Me._CopySource = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CopySource As String
    ''' <summary>
    ''' There are no comments for Property ApprovalStatus in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property ApprovalStatus() As String
        Get
            Return Me._ApprovalStatus
        End Get
        Set(ByVal value As String)
            Me._ApprovalStatus = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _ApprovalStatus As String
    ''' <summary>
    ''' There are no comments for Property Path in the schema.
    ''' </summary>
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
    ''' <summary>
    ''' There are no comments for Property CheckedOutToId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CheckedOutToId() As System.Nullable(Of Integer)
        Get
            ' CheckedOutToId and CheckedOutTo are stored separately, and setting one does not
            ' change the other.
            Return Me._CheckedOutToId
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CheckedOutToId = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CheckedOutToId As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Name in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Name() As String
        Get
            ' Name and Path are independent strings. Neither is built from the other here, so
            ' renaming needs both updated by the caller if they must agree.
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me._Name = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Name As String
    ''' <summary>
    ''' There are no comments for Property VirusStatus in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property VirusStatus() As String
        Get
            Return Me._VirusStatus
        End Get
        Set(ByVal value As String)
            Me._VirusStatus = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _VirusStatus As String
    ''' <summary>
    ''' There are no comments for Property IsCurrentVersion in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property IsCurrentVersion() As System.Nullable(Of Boolean)
        Get
            ' IsCurrentVersion has three states: True, False and Nothing when not sent. Check
            ' HasValue before reading .Value, which throws InvalidOperationException when empty.
            Return Me._IsCurrentVersion
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me._IsCurrentVersion = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _IsCurrentVersion As System.Nullable(Of Boolean)
    ''' <summary>
    ''' There are no comments for Property Owshiddenversion in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Owshiddenversion() As System.Nullable(Of Integer)
        Get
            ' Owshiddenversion is held as sent, with Nothing when absent. No code in this class
            ' uses it.
            Return Me._Owshiddenversion
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._Owshiddenversion = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Owshiddenversion As System.Nullable(Of Integer)
    ''' <summary>
    ''' There are no comments for Property Version in the schema.
    ''' </summary>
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
    ''' <summary>
    ''' There are no comments for Property Description in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            Me._Description = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _Description As String
    ''' <summary>
    ''' There are no comments for Property CreatedBy in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CreatedBy() As UserInformationListItem
        Get
            Return Me._CreatedBy
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._CreatedBy = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CreatedBy As UserInformationListItem
    ''' <summary>
    ''' There are no comments for Property ModifiedBy in the schema.
    ''' </summary>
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
    ''' <summary>
    ''' There are no comments for Property CheckedOutTo in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Public Property CheckedOutTo() As UserInformationListItem
        Get
            ' CheckedOutTo is Nothing until the user reference is loaded or set, even when
            ' CheckedOutToId has a value.
            Return Me._CheckedOutTo
        End Get
        Set(ByVal value As UserInformationListItem)
            Me._CheckedOutTo = value
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>
    Private _CheckedOutTo As UserInformationListItem
#End Region
End Class
#End Region

#End Region
End Namespace

' Holds client-side entity types for a data service built on System.Data.Services.Common.
' MasterPageGalleryItem describes one item that has a binary stream, plus audit, check-out,
' approval and version fields. MasterPageGalleryCompatibleUIVersionSValue wraps a single string
' and is the element type of the item's CompatibleUIVersionS collection. Instances are built
' through the Create factories, which set only the key. Every other property is a plain
' field-backed getter and setter with no validation or change notification. The class attributes
' tell the data service library which property is the key, that the entity has a media stream, and
' which properties are also written to Atom feed elements.
Imports System
Imports System.Collections.ObjectModel
Imports System.Data.Services.Common

Namespace EmployeeVacationsData.EmployeeVacationsDataService
    
    ''' <summary>
    ''' HasStream marks each item as a media link entry, so its binary content is read or written as
    ''' a separate stream rather than through these properties. Modified is also copied into the
    ''' Atom updated element as plain text, and the final true keeps it in the regular property
    ''' content too. Id is the key the library uses to identify an entity.
    ''' </summary>
    <System.Data.Services.Common.HasStreamAttribute(),  _
     System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", System.Data.Services.Common.SyndicationItemProperty.Updated, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true),  _
     System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
    Public Class MasterPageGalleryItem
        
        ''' <summary>
        ''' Key value; because it is a plain Integer it reads 0 on a new instance until
        ''' CreateMasterPageGalleryItem or the Id setter assigns it.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Id As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentTypeID As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentType As String
        
        ''' <summary>
        ''' Nullable fields like this one stay Nothing when no value has been set, so an absent date
        ''' or number stays distinct from Date.MinValue or 0.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Created As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' Numeric counterpart of _CreatedBy; the two are stored separately and no setter here
        ''' keeps them consistent, so changing one never updates the other.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedById As Global.System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Modified As Global.System.Nullable(Of Date)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedById As Global.System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CopySource As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ApprovalStatus As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Path As String
        
        ''' <summary>
        ''' Same pairing as _CreatedById: this holds the number while _CheckedOutTo holds the
        ''' related object, and nothing in this class keeps them in step.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutToId As Global.System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Name As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _VirusStatus As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _IsCurrentVersion As Global.System.Nullable(Of Boolean)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Owshiddenversion As Global.System.Nullable(Of Integer)
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Version As String
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Description As String
        
        ''' <summary>
        ''' Related objects stay Nothing until the caller or the data service library assigns them,
        ''' regardless of what the matching Id fields contain.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedBy As UserInformationListItem
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedBy As UserInformationListItem
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutTo As UserInformationListItem
        
        ''' <summary>
        ''' Starts as an empty collection so callers can add values without a null check. Since the
        ''' property setter refuses Nothing, this field is never Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CompatibleUIVersionS As Collection(Of MasterPageGalleryCompatibleUIVersionSValue) = New Collection(Of MasterPageGalleryCompatibleUIVersionSValue)
        
        ''' <summary>
        ''' Builds an item with only the key set; every other property keeps its default (Nothing,
        ''' or the empty CompatibleUIVersionS collection) until assigned. Example:
        ''' CreateMasterPageGalleryItem(5) returns an item with Id 5, all nullable fields Nothing
        ''' and zero compatible UI versions.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateMasterPageGalleryItem(ID As Integer) As MasterPageGalleryItem
            Dim newItem As MasterPageGalleryItem = New MasterPageGalleryItem
            newItem.Id = ID
            Return newItem
        End Function
        
        ''' <summary>
        ''' The class attribute names this property as the entity key, so it is the value that
        ''' identifies the item to the data service library.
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
        Public Property Created As Global.System.Nullable(Of Date)
            Get
                Return Me._Created
            End Get
            Set
                Me._Created = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedById As Global.System.Nullable(Of Integer)
            Get
                Return Me._CreatedById
            End Get
            Set
                Me._CreatedById = value
            End Set
        End Property
        
        ''' <summary>
        ''' Besides its own property content, this value is also emitted as the Atom updated element
        ''' because of the mapping on the class.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Modified As Global.System.Nullable(Of Date)
            Get
                Return Me._Modified
            End Get
            Set
                Me._Modified = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedById As Global.System.Nullable(Of Integer)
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
        Public Property CheckedOutToId As Global.System.Nullable(Of Integer)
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
        Public Property IsCurrentVersion As Global.System.Nullable(Of Boolean)
            Get
                Return Me._IsCurrentVersion
            End Get
            Set
                Me._IsCurrentVersion = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Owshiddenversion As Global.System.Nullable(Of Integer)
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
        Public Property Description As String
            Get
                Return Me._Description
            End Get
            Set
                Me._Description = value
            End Set
        End Property
        
        ''' <summary>
        ''' Navigation property with no code link to CreatedById. For example, if CreatedById is 3
        ''' and CreatedBy is set to a different user object, CreatedById still reads 3, and the two
        ''' disagree until the caller sets both.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CreatedBy As UserInformationListItem
            Get
                Return Me._CreatedBy
            End Get
            Set
                Me._CreatedBy = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedBy As UserInformationListItem
            Get
                Return Me._ModifiedBy
            End Get
            Set
                Me._ModifiedBy = value
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CheckedOutTo As UserInformationListItem
            Get
                Return Me._CheckedOutTo
            End Get
            Set
                Me._CheckedOutTo = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored collection instance itself, not a copy, so Add or Remove
        ''' on the returned collection changes the item directly.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CompatibleUIVersionS As Collection(Of MasterPageGalleryCompatibleUIVersionSValue)
            Get
                Return Me._CompatibleUIVersionS
            End Get
            Set
                ' Assigning Nothing is silently ignored and the earlier collection is kept. For
                ' example, setting CompatibleUIVersionS = Nothing on an item holding two values
                ' leaves both values in place; to empty it, call Clear on the collection instead.
                If (Not (value) Is Nothing) Then
                    Me._CompatibleUIVersionS = value
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Value is both the key and the Atom title of this entity, so the string itself is its
    ''' identity and two instances holding the same string have the same key.
    ''' </summary>
    <System.Data.Services.Common.EntityPropertyMappingAttribute("Value", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true),  _
     System.Data.Services.Common.DataServiceKeyAttribute("Value")>  _
    Public Class MasterPageGalleryCompatibleUIVersionSValue
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Value As String
        
        ''' <summary>
        ''' Builds a value entity from one string. Nothing or an empty string is stored unchanged,
        ''' since neither this factory nor the Value setter checks its input.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateMasterPageGalleryCompatibleUIVersionSValue(value As String) As MasterPageGalleryCompatibleUIVersionSValue
            Dim newValue As MasterPageGalleryCompatibleUIVersionSValue = New MasterPageGalleryCompatibleUIVersionSValue
            newValue.Value = value
            Return newValue
        End Function
        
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

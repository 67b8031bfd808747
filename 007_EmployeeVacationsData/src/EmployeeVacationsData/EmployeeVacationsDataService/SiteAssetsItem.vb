Imports System
Imports System.Data.Services.Common

Namespace EmployeeVacationsData.EmployeeVacationsDataService
    
    ''' <summary>
    ''' Maps one file in the site-asset library and has the same fields as the shared-document item.
    ''' HasStream keeps the file content out of these properties. Id is the key, and both Title and
    ''' Modified are written to feed elements while staying in the entry's content.
    ''' </summary>
    <System.Data.Services.Common.HasStreamAttribute(),  _
     System.Data.Services.Common.DataServiceKeyAttribute("Id"),  _
     System.Data.Services.Common.EntityPropertyMappingAttribute("Title", System.Data.Services.Common.SyndicationItemProperty.Title, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true),  _
     System.Data.Services.Common.EntityPropertyMappingAttribute("Modified", System.Data.Services.Common.SyndicationItemProperty.Updated, System.Data.Services.Common.SyndicationTextContentKind.Plaintext, true)>  _
    Public Class SiteAssetsItem
        
        ''' <summary>
        ''' The DataServiceKey property. A fresh instance made with New has 0 here.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Id As Integer
        
        ''' <summary>
        ''' Holds the content-type identifier as a plain string with no format check. A value that
        ''' is Nothing and an empty string stay distinct here.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentTypeID As String
        
        ''' <summary>
        ''' Kept apart from _ContentTypeID, and neither setter updates the other. Code that changes
        ''' one must set the other itself, or the two can disagree.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ContentType As String
        
        ''' <summary>
        ''' Nothing means the date is absent, not that it is the minimum date.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Created As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' Scalar id only. It is not linked in code to CreatedBy, so changing one leaves the other
        ''' stale.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedById As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Backs Modified, which the class maps to the feed's updated element. Being Nullable, it
        ''' lets an entry with no modification time pass through without a made-up date.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Modified As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' Scalar id only, like _CreatedById. It has no tie in code to _ModifiedBy, so setting one
        ''' leaves the other as it was.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedById As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Stored exactly as given. No parsing or checking happens on the way in or out.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CopySource As String
        
        ''' <summary>
        ''' Free text with no check against any fixed set of states, so a misspelled status is kept
        ''' as it is.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ApprovalStatus As String
        
        ''' <summary>
        ''' Set on its own, apart from _Name. Changing Name does not rewrite Path, and changing Path
        ''' does not rewrite Name.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Path As String
        
        ''' <summary>
        ''' Set separately from CheckedOutTo. Nothing here does not clear that link.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutToId As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Independent of _Path and _Title. Each of the three has its own setter, and none of them
        ''' derives from another.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Name As String
        
        ''' <summary>
        ''' Stored as a string. Nothing here turns it into a status value or acts on what it holds.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _VirusStatus As String
        
        ''' <summary>
        ''' Nothing is a third state. A VB If treats it as False, so use HasValue where an unknown
        ''' value matters.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _IsCurrentVersion As Global.System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable, so Nothing, meaning no value was supplied, stays distinct from 0. Code that
        ''' reads it with GetValueOrDefault folds the two together.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Owshiddenversion As Global.System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A string, not a number. Compared as text, "10" sorts before "9" because the first
        ''' characters are compared first, so numeric ordering needs parsing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Version As String
        
        ''' <summary>
        ''' Backs Title, which the class maps to the feed's title element as plain text.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Title As String
        
        ''' <summary>
        ''' Navigation link to a user entry. It is Nothing until something assigns it, even when
        ''' _CreatedById has a value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CreatedBy As UserInformationListItem
        
        ''' <summary>
        ''' Link for the last modifier, held apart from _ModifiedById with no code keeping the two
        ''' in step.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ModifiedBy As UserInformationListItem
        
        ''' <summary>
        ''' Link for the user holding the checkout, set apart from _CheckedOutToId. Each must be
        ''' cleared on its own.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _CheckedOutTo As UserInformationListItem
        
        ''' <summary>
        ''' Only the key is set. Other properties stay Nothing until they are filled in.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateSiteAssetsItem(ID As Integer) As SiteAssetsItem
            ' The parameterless constructor leaves every string, Nullable and link field as
            ' Nothing and _Id as 0 until the next line runs.
            Dim newItem As SiteAssetsItem = New SiteAssetsItem
            ' Assigns through the Id property rather than the field, so any logic later put in
            ' that setter also runs for items made here.
            newItem.Id = ID
            ' The caller gets a new instance on each call. Two calls with the same ID give two
            ' separate objects that share only the key value.
            Return newItem
        End Function
        
        ''' <summary>
        ''' Named as the key in DataServiceKey on the class, so renaming this property means
        ''' updating that attribute text too.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Id As Integer
            Get
                Return Me._Id
            End Get
            Set
                ' Takes any Integer without checks. Zero, negative and repeated ids are all
                ' stored, and nothing here stops two items from sharing a key.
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
        
        ''' <summary>
        ''' Reading .Value when HasValue is False throws InvalidOperationException. For example, on
        ''' a fresh item Created.HasValue is False, so guard with HasValue or GetValueOrDefault
        ''' first.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Created As Global.System.Nullable(Of Date)
            Get
                Return Me._Created
            End Get
            Set
                Me._Created = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns only the number. Getting the user entry takes CreatedBy, which this property
        ''' neither fills nor reads.
        ''' </summary>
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
        ''' Referenced by name in the Modified mapping on the class, so the attribute text must
        ''' follow any rename.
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
        
        ''' <summary>
        ''' Scalar counterpart of ModifiedBy. Setting it to a new id leaves the ModifiedBy link
        ''' pointing at whatever it held before.
        ''' </summary>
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
        
        ''' <summary>
        ''' Returns only the id. The CheckedOutTo link must be read apart from it, and the two can
        ''' differ after separate assignments.
        ''' </summary>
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
        
        ''' <summary>
        ''' Pass-through for a Nullable Integer. Arithmetic on it in VB gives Nothing when it is
        ''' Nothing, so a sum with 1 stays Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Owshiddenversion As Global.System.Nullable(Of Integer)
            Get
                Return Me._Owshiddenversion
            End Get
            Set
                Me._Owshiddenversion = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text only. No link to Owshiddenversion exists in this class, so updating one does not
        ''' change the other.
        ''' </summary>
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
        ''' Referenced by name in the Title mapping on the class, so the attribute text must follow
        ''' any rename.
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
        
        ''' <summary>
        ''' Link to the creator's user entry. It is assigned independently of CreatedById.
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
        
        ''' <summary>
        ''' Assigned independently of ModifiedById. Setting this link does not copy the user's id
        ''' into that scalar property.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ModifiedBy As UserInformationListItem
            Get
                Return Me._ModifiedBy
            End Get
            Set
                Me._ModifiedBy = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigned independently of CheckedOutToId. Setting it to Nothing leaves that id in place,
        ''' and setting the id leaves this link alone.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property CheckedOutTo As UserInformationListItem
            Get
                Return Me._CheckedOutTo
            End Get
            Set
                Me._CheckedOutTo = value
            End Set
        End Property
    End Class
End Namespace

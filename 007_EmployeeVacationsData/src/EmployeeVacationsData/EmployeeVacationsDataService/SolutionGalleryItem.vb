' Holds one solution gallery entry for the WCF Data Services client, with the same shape as the
' other list items plus solution fields. The attributes on the class give the key, the Atom feed
' mapping and the binary stream. Callers normally build an instance with the shared factory, which
' sets only the key. The rest of the instance is auto-properties, filled from the service response
' or set by the caller before a save.
Option Strict On
Option Explicit On

Namespace EmployeeVacationsData.EmployeeVacationsDataService
''' <summary>
''' Because of HasStream, the entity carries its binary payload as a separate stream on the
''' data-service context, outside the properties below.
''' </summary>
<Global.System.Data.Services.Common.HasStream(), _
 Global.System.Data.Services.Common.EntityPropertyMapping("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), _
 Global.System.Data.Services.Common.DataServiceKey("Id")> _
Public Class SolutionGalleryItem
    ''' <summary>
    ''' Materializing query results needs this parameterless constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateSolutionGalleryItem(ByVal ID As Integer) As SolutionGalleryItem
        Dim item As SolutionGalleryItem = New SolutionGalleryItem()
        item.Id = ID
        Return item
    End Function

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Id As Integer
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ContentTypeID As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ContentType As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Created As DateTime?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CreatedById As Integer?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Modified As DateTime?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ModifiedById As Integer?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CopySource As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ApprovalStatus As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Path As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CheckedOutToId As Integer?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Name As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property VirusStatus As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property IsCurrentVersion As Boolean?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Owshiddenversion As Integer?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Version As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property SolutionId As Guid?
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Title As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Description As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property Hash As String
    ''' <summary>
    ''' The UserInformationListItem references are separate from the matching Id integers; neither
    ''' is derived from the other in this class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CreatedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ModifiedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CheckedOutTo As UserInformationListItem
End Class
End Namespace

' Describes one style library item for the WCF Data Services client, so query results and saves
' move through instances of it. The class attributes set the key and a binary stream. They also
' map two properties into the Atom entry. The shared factory gives a keyed instance; all other
' values are auto-properties that stay Nothing until a response or the caller sets them.
Option Strict On
Option Explicit On

Namespace EmployeeVacationsData.EmployeeVacationsDataService
''' <summary>
''' Modified goes to the Atom updated element as plain text, and True keeps it in the entry's
''' property content as well.
''' </summary>
<Global.System.Data.Services.Common.EntityPropertyMapping("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), _
 Global.System.Data.Services.Common.EntityPropertyMapping("Title", Global.System.Data.Services.Common.SyndicationItemProperty.Title, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), _
 Global.System.Data.Services.Common.DataServiceKey("Id"), _
 Global.System.Data.Services.Common.HasStream()> _
Public Class StyleLibraryItem
    ''' <summary>
    ''' Needed by the client to create objects while reading feeds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateStyleLibraryItem(ByVal ID As Integer) As StyleLibraryItem
        Dim item As StyleLibraryItem = New StyleLibraryItem()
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
    Public Property Title As String
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CreatedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ModifiedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CheckedOutTo As UserInformationListItem
End Class
End Namespace

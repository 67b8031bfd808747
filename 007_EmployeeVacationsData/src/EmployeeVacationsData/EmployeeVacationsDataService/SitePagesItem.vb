' Represents one item of a data-service feed as an object for the WCF Data Services client in
' System.Data.Services. The class attributes tell the client how to key, serialize and stream each
' instance. The shared factory returns an instance with only its key set. Every other value is a
' plain auto-property that stays at its default until a response fills it or the caller assigns
' it.
Option Strict On
Option Explicit On

Namespace EmployeeVacationsData.EmployeeVacationsDataService
''' <summary>
''' Writes Modified into the Atom entry's updated element as plain text; the True argument keeps the
''' value among the entry's properties too, so it travels in both places.
''' </summary>
<Global.System.Data.Services.Common.EntityPropertyMapping("Modified", Global.System.Data.Services.Common.SyndicationItemProperty.Updated, Global.System.Data.Services.Common.SyndicationTextContentKind.Plaintext, True), _
 Global.System.Data.Services.Common.HasStream(), _
 Global.System.Data.Services.Common.DataServiceKey("Id")> _
Public Class SitePagesItem
    ''' <summary>
    ''' The public parameterless constructor lets the client create instances while reading
    ''' responses; DebuggerNonUserCode makes the debugger step over it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateSitePagesItem(ByVal ID As Integer) As SitePagesItem
        Dim item As SitePagesItem = New SitePagesItem()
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
    Public Property WikiContent As String
    ''' <summary>
    ''' CreatedBy and CreatedById are separate auto-properties, so assigning one leaves the other
    ''' unchanged.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CreatedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property ModifiedBy As UserInformationListItem
    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Services.Design", "1.0.0")> _
    Public Property CheckedOutTo As UserInformationListItem
End Class
End Namespace

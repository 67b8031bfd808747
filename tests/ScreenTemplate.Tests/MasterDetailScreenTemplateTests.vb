Imports Microsoft.LightSwitch.Designers.ScreenTemplates.Model
Imports ScreenDesignerHost
Imports Xunit

''' <summary>
''' Runs the master-detail template's Generate the way the example designer host does.
''' </summary>
Public Class MasterDetailScreenTemplateTests

    ''' <summary>
    ''' Opens a Designer over the test run's base directory, looks up the template by
    ''' Program.TemplateId and builds a VB screen from the source collection and the child names;
    ''' the Using disposes the designer once the screen has been returned.
    ''' </summary>
    Private Shared Function Generate(source As String, ParamArray children As String()) As DesignerScreen
        Using designer As New Designer(AppDomain.CurrentDomain.BaseDirectory)
            Dim template = designer.FindTemplate(Program.TemplateId)
            Return Designer.CreateScreen(template, Program.ScreenNamespace, source, children, CodeLanguage.VB)
        End Using
    End Function

    <Fact>
    Public Sub TwoChildCollectionsGiveRootGridAndATabEach()
        ' Customers is the master collection, and Orders and Invoices reach Generate through its
        ' ParamArray as the child collections.
        Dim screen = Generate("Customers", "Orders", "Invoices")

        ' The layout holds the master's data grid at index 0 and a tabs layout at index 1 with one
        ' grid per child, in the order the children were given.
        Dim root = screen.Layout.Children(0)
        Assert.Equal("Customers", root.DataSource.Name)
        Assert.Equal("Microsoft.LightSwitch:DataGrid", root.View)
        Dim tabs = screen.Layout.Children(1)
        Assert.Equal("Microsoft.LightSwitch:TabsLayout", tabs.View)
        Assert.Equal({"Orders", "Invoices"}, tabs.Children.Select(Function(t) t.DataSource.Name))
        Assert.All(tabs.Children, Sub(t) Assert.Equal("Microsoft.LightSwitch:DataGrid", t.View))
        ' The screen property and an InitializeDataWorkspace handler named after the source plus
        ' "MasterDetail" must both appear in the generated output.
        Assert.Contains(screen.ScreenProperties, Function(p) p.Name = "NewScreenProperty")
        Assert.Contains("Private Sub CustomersMasterDetail_InitializeDataWorkspace(", screen.CodeBehind)
    End Sub

    <Fact>
    Public Sub NoChildCollectionsGiveNoTab()
        Dim screen = Generate("Invoices")

        ' With no children the tabs layout is still generated as the second layout child, but it
        ' holds no tabs.
        Assert.Equal(2, screen.Layout.Children.Count)
        Assert.Empty(screen.Layout.Children(1).Children)
    End Sub
End Class

Imports Microsoft.LightSwitch.Designers.ScreenTemplates.Model
Imports Microsoft.LightSwitch.Model.Storage
Imports System.Management

Public Class MasterDetailScreenTemplate
    Implements IScreenTemplate

    Friend Const TemplateId As String = "ScreenTemplateExtension:MasterDetailScreenTemplate"

    ''' <summary>
    ''' The placeholders are {0} newline, {1} screen namespace, {2} screen name and {3} property
    ''' name. Doubled braces print as literal braces under String.Format.
    ''' </summary>
    Private Shared _codeTemplates As New Dictionary(Of CodeLanguage, String) From {
            {CodeLanguage.CSharp, _
                    "{0}namespace {1}{0}{{{0}    public partial class {2}{0}    {{{0}{0}        " &
                        "partial void {2}_InitializeDataWorkspace(global::System.Collections.Generic.List<global::Microsoft.LightSwitch.IDataService> saveChangesTo){0}        {{{0}" &
                        "            this.{3} = ""Hello World"";{0}        }}{0}{0}    }}{0}}}"},
            {CodeLanguage.VB, _
                    "{0}Namespace {1}{0}{0}    Public Class {2}{0}{0}        Private Sub {2}_InitializeDataWorkspace(ByVa" &
                        "l saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService)){0}      " &
                        "      Me.{3} = ""Hello World""{0}        End Sub{0}{0}    End Class{0}{0}End Namespace"}
        }

    ''' <summary>
    ''' Each item is appended in turn, so the root grid comes first and the tab group sits below
    ''' it.
    ''' </summary>
    Public Sub Generate(host As IScreenTemplateHost) Implements IScreenTemplate.Generate

        ' Add a data grid to show the data from the primary data source
        Dim rootContentItem = host.AddContentItem(
                                   host.ScreenLayoutContentItem,
                                   host.MakeUniqueLegalNameForContentItem("My Root Data"),
                                   host.PrimaryDataSourceProperty)

        ' Set this data grid to the 'DataGrid' control
        host.SetContentItemView(rootContentItem, "Microsoft.LightSwitch:DataGrid")

        ' Make sure it doesn't collapse itself by default when being displayed
        host.ExpandContentItem(rootContentItem)

        ' Set properties of the data grid
        host.SetControlPropertyValue(rootContentItem, "Microsoft.LightSwitch:RootControl", "VerticalAlignment", "Top")
        ' Top alignment with Auto height keeps the root grid at its content height.
        host.SetControlPropertyValue(rootContentItem, "Microsoft.LightSwitch:RootControl", "HeightSizingMode", "Auto")

        ' Rename display name for root content item
        host.SetDisplayName(rootContentItem, "Main Screen Data")

        ' DirectCast requires the primary data source to be a ScreenCollectionProperty; any
        ' other type raises InvalidCastException here.
        Dim primaryScreenCollection = DirectCast(host.PrimaryDataSourceProperty, ScreenCollectionProperty)
        ' This leaves paging on with 100 rows per page and search on, but turns sorting off.
        primaryScreenCollection.DisablePaging = False
        primaryScreenCollection.PageSize = 100
        primaryScreenCollection.DisableSearch = False
        primaryScreenCollection.DisableSorting = True

        ' Add a ContentItem as a TabGroup using the Group ContentItemKind
        Dim tabsGroupContentItem = host.AddContentItem(
            host.ScreenLayoutContentItem,
            "TabsGroup",
            Microsoft.LightSwitch.Model.ContentItemKind.Group)

        ' Set the ContentItem as a TabGroup using the TabsLayout DesignName
        host.SetContentItemView(tabsGroupContentItem, "Microsoft.LightSwitch:TabsLayout")


        ' Iterate over all child collection properties
        For Each childCollectionProperty As ScreenCollectionProperty In host.ChildCollectionProperties

            ' Add a child collection content item which shows a tab per child 
            ' collection, the tab containing a child data grid
            Dim childContentItem = host.AddContentItem(
                tabsGroupContentItem,
                host.MakeUniqueLegalNameForContentItem("Tab"),
                childCollectionProperty)

            ' Set this child data grid to the 'DataGrid' control
            host.SetContentItemView(childContentItem, "Microsoft.LightSwitch:DataGrid")

            ' Child grids are expanded like the root grid so that each tab shows its grid.
            host.ExpandContentItem(childContentItem)
        Next childCollectionProperty

        ' Add a new screen property
        Dim templateProperty = DirectCast(host.AddScreenProperty("Microsoft.LightSwitch:String", "NewScreenProperty"), ScreenProperty)
        ' TryGetValue overwrites this value, so the empty string is only a starting value.
        Dim codeTemplate As String = ""
        ' A code-behind language with no entry in _codeTemplates gets no generated code,
        ' though NewScreenProperty is still added.
        If _codeTemplates.TryGetValue(host.ScreenCodeBehindLanguage, codeTemplate) Then

            ' Add InitializeDataWorkspace code and replace the args with current context variables
            host.AddScreenCodeBehind(String.Format(codeTemplate,
                                                         Environment.NewLine,
                                                         host.ScreenNamespace,
                                                         host.ScreenName,
                                                         templateProperty.Name))
        End If
    End Sub

    Public ReadOnly Property Description As String Implements IScreenTemplate.Description
        Get
            Return "Screen template for tabular representations of master-details relationships"
        End Get
    End Property

    Public ReadOnly Property DisplayName As String Implements IScreenTemplate.DisplayName
        Get
            Return "Master Detail Screen"
        End Get
    End Property

    Public ReadOnly Property PreviewImage As System.Uri Implements IScreenTemplate.PreviewImage
        Get
            ' This relative component URI resolves only if the image is built as a resource
            ' into ScreenTemplateExtension.Design.
            Return New Uri("/ScreenTemplateExtension.Design;component/Resources/ScreenTemplateImages/MasterDetailScreenTemplateLarge.png", UriKind.Relative)
        End Get
    End Property

    Public ReadOnly Property RootDataSource As Microsoft.LightSwitch.Designers.ScreenTemplates.Model.RootDataSourceType Implements IScreenTemplate.RootDataSource
        Get
            Return RootDataSourceType.Both
        End Get
    End Property

    Public ReadOnly Property ScreenNameFormat As String Implements IScreenTemplate.ScreenNameFormat
        Get
            ' The designer fills {0}, so a "Customers" source yields "CustomersMasterDetail".
            Return "{0}MasterDetail"
        End Get
    End Property

    Public ReadOnly Property SmallIcon As System.Uri Implements IScreenTemplate.SmallIcon
        Get
            Return New Uri("/ScreenTemplateExtension.Design;component/Resources/ScreenTemplateImages/MasterDetailScreenTemplateSmall.png", UriKind.Relative)
        End Get
    End Property

    ''' <summary>
    ''' Generate builds one tab per entry in host.ChildCollectionProperties.
    ''' </summary>
    Public ReadOnly Property SupportsChildCollections As Boolean Implements IScreenTemplate.SupportsChildCollections
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property TemplateName As String Implements IScreenTemplate.TemplateName
        Get
            ' This returns the same key as the factory's Template attribute.
            Return TemplateId
        End Get
    End Property
End Class

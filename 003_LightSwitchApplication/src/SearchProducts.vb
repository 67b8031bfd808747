' Defines a client screen that holds one collection, Products, filled straight from the
' ApplicationData Products set. The outer class can be created only through CreateInstance, whose
' private constructor passes the new object to ScreenDetails.Initialize so the nested DetailsClass
' is attached. The shared constructor of DetailsClass registers the screen lifecycle callbacks,
' and PropertySetProperties.Products registers the collection's callbacks. SearchProducts.Products
' and PropertySet.Products both resolve the data through that one shared Products entry.
Imports Microsoft.LightSwitch

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class SearchProducts
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchProducts, SearchProducts.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private Sub New()

        ' Visual Basic requires MyBase.New to come first, so the identifier
        ' "LightSwitchApplication:SearchProducts" is in place before Initialize runs on Me.
        MyBase.New("LightSwitchApplication:SearchProducts")
        ' Every instance built through CreateInstance passes through here, so none is handed out
        ' without its details object.
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProducts, SearchProducts.DetailsClass).Initialize(Me)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Shared Function CreateInstance() As SearchProducts

        ' The constructor is private, so outside code can only create the screen through this
        ' shared factory. EditorBrowsableState.Never keeps it out of editor completion.
        Return New SearchProducts

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Application
        Get

            ' Every screen reads the same Application.Current; nothing here is stored per screen.
            Return Global.LightSwitchApplication.Application.Current

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get

            ' Casts Details to IScreenDetails for its DataWorkspace and converts that to the
            ' application's DataWorkspace. CType throws InvalidCastException on a workspace of any
            ' other type.
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, DataWorkspace)

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Product)
        Get

            ' GetValue resolves the collection through the shared Products entry, whose stub
            ' supplies DetailsClass._Products. No copy is kept on the screen object.
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProducts, SearchProducts.DetailsClass).GetValue(Of Product)(Me, SearchProducts.DetailsClass.PropertySetProperties.Products)

        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProducts, SearchProducts.DetailsClass, SearchProducts.DetailsClass.PropertySet, SearchProducts.DetailsClass.CommandSet, SearchProducts.DetailsClass.MethodSet)

        ''' <summary>
        ''' Filled once by the shared constructor and read-only from then on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SearchProductsEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProducts, SearchProducts.DetailsClass).Entry

        ''' <summary>
        ''' Backing storage for the Products collection, read only by _Products_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Products As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Data

        Shared Sub New()

            ' The Entry constructor takes its seven delegates by position: workspace
            ' initialization, saving, saved, closing, created, activated and save error. Two of
            ' them have the same Func(Of SearchProducts, Boolean) type, so the compiler would not
            ' catch them being swapped.
            __SearchProductsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchProducts, SearchProducts.DetailsClass).Entry(
                New Global.System.Action(Of SearchProducts, Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))(AddressOf __SearchProducts_InvokeInitializeDataWorkspace),
                New Global.System.Func(Of SearchProducts, Boolean)(AddressOf __SearchProducts_InvokeSavingEvent),
                New Global.System.Action(Of SearchProducts)(AddressOf __SearchProducts_InvokeSavedEvent),
                New Global.System.Func(Of SearchProducts, Boolean)(AddressOf __SearchProducts_InvokeClosingEvent),
                New Global.System.Action(Of SearchProducts)(AddressOf __SearchProducts_InvokeCreated),
                New Global.System.Action(Of SearchProducts)(AddressOf __SearchProducts_InvokeActivated),
                New Global.System.Func(Of SearchProducts, Global.System.Exception, Boolean)(AddressOf __SearchProducts_InvokeSaveErrorEvent))
            ' Touching the shared Products field runs the shared initializer of
            ' PropertySetProperties, so the entry is created by the end of this constructor.
            Dim productsEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Entry = SearchProducts.DetailsClass.PropertySetProperties.Products

        End Sub

        ''' <summary>
        ''' Leaves saveChangesTo untouched; no data service is added.
        ''' </summary>
        Private Shared Sub __SearchProducts_InvokeInitializeDataWorkspace(s As SearchProducts, saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub

        ''' <summary>
        ''' Returns False in every case and does not read s.
        ''' </summary>
        Private Shared Function __SearchProducts_InvokeSavingEvent(s As SearchProducts) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        Private Shared Sub __SearchProducts_InvokeSavedEvent(s As SearchProducts)
        End Sub

        ''' <summary>
        ''' Closing likewise returns False and ignores s.
        ''' </summary>
        Private Shared Function __SearchProducts_InvokeClosingEvent(s As SearchProducts) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        ''' <summary>
        ''' Created and activated receive the screen and leave it unchanged.
        ''' </summary>
        Private Shared Sub __SearchProducts_InvokeCreated(s As SearchProducts)
        End Sub

        Private Shared Sub __SearchProducts_InvokeActivated(s As SearchProducts)
        End Sub

        ''' <summary>
        ''' The exception is not inspected, so every error yields False.
        ''' </summary>
        Private Shared Function __SearchProducts_InvokeSaveErrorEvent(s As SearchProducts, ex As Global.System.Exception) As Boolean
            Dim result As Boolean = False
            Return result
        End Function

        ''' <summary>
        ''' The base type's generic arguments bind this details object to the PropertySet,
        ''' CommandSet and MethodSet below.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        ''' <summary>
        ''' Shadows exposes the base Properties with the concrete PropertySet type, which carries
        ''' the Products accessor. It returns the same object as the base.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view of the base Commands; CommandSet declares no commands.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Typed view of the base Methods; MethodSet declares no methods.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Returns the workspace's ApplicationData.Products set as it is, with no Include, filter
        ''' or ordering applied here.
        ''' </summary>
        Private Function ProductsQuery() As IDataServiceQueryable

            Return Me.Screen.DataWorkspace.ApplicationData.Products

        End Function

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchProducts, SearchProducts.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

            ''' <summary>
            ''' Fetches the item for the shared Products entry. DirectCast throws
            ''' InvalidCastException unless it is a ScreenCollectionProperty of Product.
            ''' </summary>
            Public ReadOnly Property Products() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product)
                Get

                    Return DirectCast(MyBase.GetItem(Global.LightSwitchApplication.SearchProducts.DetailsClass.PropertySetProperties.Products), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product))

                End Get
            End Property

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchProducts, SearchProducts.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchProducts, SearchProducts.DetailsClass)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class PropertySetProperties

            ''' <summary>
            ''' Arguments follow a fixed order: the name "Products", the stub, then the validate,
            ''' create-query, selection-changed, collection-changed and loaded handlers. A shared
            ''' ReadOnly initializer, it runs once per application domain.
            ''' </summary>
            Public Shared ReadOnly Products As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Entry("Products", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchProducts.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Data)(AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_Stub), AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_Validate, AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_CreateQuery, AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_SelectionChanged, AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_OnCollectionChanged, AddressOf SearchProducts.DetailsClass.PropertySetProperties._Products_OnLoaded)

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

            Private Shared Sub _Products_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchProducts.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchProducts, SearchProducts.DetailsClass, Product).Data), d As SearchProducts.DetailsClass, sf As Object)
                ' Passes the details instance, its private _Products storage and sf to the
                ' callback, so the storage is reachable only by way of this entry.
                c.Invoke(d, d._Products, sf)
            End Sub

            ''' <summary>
            ''' Adds no entries to r, so Products raises no validation results of its own.
            ''' </summary>
            Private Shared Sub _Products_Validate(s As SearchProducts, r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub

            Private Shared Function _Products_CreateQuery(d As SearchProducts.DetailsClass, args As Object()) As IDataServiceQueryable
                ' args is ignored. ProductsQuery is private to DetailsClass but callable here
                ' because a nested type can reach the private members of its containing type.
                Return d.ProductsQuery()
            End Function

            ''' <summary>
            ''' Selection changes on Products start no further work.
            ''' </summary>
            Private Shared Sub _Products_SelectionChanged(s As SearchProducts)
            End Sub

            ''' <summary>
            ''' The change arguments are not read, so every kind of collection change is handled the
            ''' same way.
            ''' </summary>
            Private Shared Sub _Products_OnCollectionChanged(s As SearchProducts, e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub

            ''' <summary>
            ''' succeeded is never tested, so a failed load and a successful load lead to the same
            ''' place.
            ''' </summary>
            Private Shared Sub _Products_OnLoaded(s As SearchProducts, succeeded As Boolean)
            End Sub

        End Class

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class CommandSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), Global.System.Diagnostics.DebuggerNonUserCode(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend NotInheritable Class MethodSetProperties

            <Global.System.Diagnostics.DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()

            End Sub

        End Class

    End Class

End Class

''' <summary>
''' Defines a client screen that lists every customer next to two collections tied to whichever
''' customer is selected. One collection holds that customer's order headers, each fetched with its
''' invoice; the other holds that customer's invoices, each fetched with its order header. The outer
''' class exposes the three collections and reaches its data through the screen details object that
''' its constructor initializes. The nested DetailsClass keeps each collection's per-screen storage
''' and builds the queries, while PropertySetProperties holds one shared entry per collection that
''' ties its name, storage stub, query factory and handlers together. The Orders and Invoices
''' queries read Customers.SelectedItem, so they return Nothing until a customer is selected, and
''' every lifecycle, validation and change handler is either empty or returns False.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class CustomerOrdersListDetail
    Inherits Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CustomerOrdersListDetail, CustomerOrdersListDetail.DetailsClass)
    
    ''' <summary>
    ''' The constructor is private, so instances come only from CreateInstance. Base construction
    ''' must come before the details initialization below, because Initialize is handed this
    ''' already-constructed screen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        ' Passes the screen's identifier string to the base class, in namespace:name form, under
        ' which this screen is registered.
        MyBase.New("LightSwitchApplication:CustomerOrdersListDetail")
        ' Builds the screen details for this instance. The collection getters and the
        ' DataWorkspace property below read through Me.Details, so they depend on this call having
        ' run first.
        Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass).Initialize(Me)
    End Sub
    
    ''' <summary>
    ''' Public factory that stands in for the private constructor and is hidden from editor
    ''' browsing. It returns a new, fully initialized screen on each call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CustomerOrdersListDetail
        Return New CustomerOrdersListDetail
    End Function
    
    ''' <summary>
    ''' Shortcut to the shared current application object; nothing in this file reads it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As LightSwitchApplication.Application
        Get
            Return LightSwitchApplication.Application.Current
        End Get
    End Property
    
    ''' <summary>
    ''' Casts the details object to the IScreenDetails interface to reach its data workspace, then
    ''' casts that to the application's own workspace type. DetailsClass is nested in this class, so
    ''' CustomersQuery can reach this private property through Me.Screen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            Return DirectCast(DirectCast(Me.Details, Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    ''' <summary>
    ''' Every customer row on the screen. The value is fetched from the details object under the
    ''' shared Customers entry key, so it is backed by the _Customers storage in DetailsClass.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Customers() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of LightSwitchApplication.Customer)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass).GetValue(Of LightSwitchApplication.Customer)(Me, DetailsClass.PropertySetProperties.Customers)
        End Get
    End Property
    
    ''' <summary>
    ''' Order headers for the currently selected customer, looked up under the shared Orders entry
    ''' key. The query that fills it is OrdersQuery.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Orders() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of LightSwitchApplication.OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass).GetValue(Of LightSwitchApplication.OrderHeader)(Me, DetailsClass.PropertySetProperties.Orders)
        End Get
    End Property
    
    ''' <summary>
    ''' Invoices for the currently selected customer, looked up under the shared Invoices entry key.
    ''' The query that fills it is InvoicesQuery.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Invoices() As Microsoft.LightSwitch.Framework.Client.VisualCollection(Of LightSwitchApplication.Invoice)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass).GetValue(Of LightSwitchApplication.Invoice)(Me, DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property
    
''' <summary>
''' Per-screen details object. It holds the storage for the three collections and builds their
''' queries, and its nested classes describe the typed property, command and method sets.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)
        
        ''' <summary>
        ''' Shared entry that carries the seven lifecycle callbacks wired up in the shared
        ''' constructor. Every screen instance uses this same entry.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CustomerOrdersListDetailEntry As Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomerOrdersListDetail, DetailsClass).Entry
        
        ''' <summary>
        ''' Storage for the Customers collection of one screen instance. It is reached only through
        ''' _Customers_Stub, which hands it to the framework callback.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Customer).Data
        
        ''' <summary>
        ''' Storage for the Orders collection of one screen instance, reached through _Orders_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Orders As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.OrderHeader).Data
        
        ''' <summary>
        ''' Storage for the Invoices collection of one screen instance, reached through
        ''' _Invoices_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Invoice).Data
        
        ''' <summary>
        ''' The shared constructor runs once per type, before DetailsClass is first used.
        ''' </summary>
        Shared Sub New()
            ' Builds the entry from seven delegates in this order: initialize data workspace,
            ' saving, saved, closing, created, activated and save error. The argument order
            ' decides which handler fills each slot.
            __CustomerOrdersListDetailEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass).Entry(AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeInitializeDataWorkspace, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeSavingEvent, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeSavedEvent, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeClosingEvent, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeCreated, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeActivated, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.__CustomerOrdersListDetail_InvokeSaveErrorEvent)
            
            ' Reading one shared field of PropertySetProperties makes its shared field
            ' initializers run. That builds the Customers, Orders and Invoices entries by the time
            ' this type has finished initializing, and the local itself is never read.
            Dim temp As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Customer).Entry = DetailsClass.PropertySetProperties.Customers
        End Sub
        
        ''' <summary>
        ''' Adds nothing to saveChangesTo, so this screen registers no data services beyond whatever
        ''' the list already holds when it arrives.
        ''' </summary>
        Private Shared Sub __CustomerOrdersListDetail_InvokeInitializeDataWorkspace(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal saveChangesTo As System.Collections.Generic.List(Of Microsoft.LightSwitch.IDataService))
        End Sub
        
        ''' <summary>
        ''' Returns False on every call without reading the screen argument.
        ''' </summary>
        Private Shared Function __CustomerOrdersListDetail_InvokeSavingEvent(ByVal s As LightSwitchApplication.CustomerOrdersListDetail) As Boolean
            Dim result As Boolean = False
            
            Return result
            
        End Function
        
        Private Shared Sub __CustomerOrdersListDetail_InvokeSavedEvent(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
        End Sub
        
        ''' <summary>
        ''' Returns False on every call without reading the screen argument.
        ''' </summary>
        Private Shared Function __CustomerOrdersListDetail_InvokeClosingEvent(ByVal s As LightSwitchApplication.CustomerOrdersListDetail) As Boolean
            Dim result As Boolean = False
            
            Return result
            
        End Function
        
        ''' <summary>
        ''' Created hook, which does nothing for this screen.
        ''' </summary>
        Private Shared Sub __CustomerOrdersListDetail_InvokeCreated(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
        End Sub
        
        ''' <summary>
        ''' Activated hook, which does nothing for this screen.
        ''' </summary>
        Private Shared Sub __CustomerOrdersListDetail_InvokeActivated(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
        End Sub
        
        ''' <summary>
        ''' Returns False for every exception passed in, and the exception itself is never
        ''' inspected.
        ''' </summary>
        Private Shared Function __CustomerOrdersListDetail_InvokeSaveErrorEvent(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal ex As System.Exception) As Boolean
            Dim result As Boolean = False
            
            Return result
            
        End Function
        
        ''' <summary>
        ''' The public parameterless constructor only runs the base constructor, and per-collection
        ''' storage starts out in its default state.
        ''' </summary>
        Public Sub New()
            MyBase.New
            
        End Sub
        
        ''' <summary>
        ''' Hides the base Properties member by name and returns the same value as the concrete
        ''' PropertySet. That lets callers reach the typed Customers, Orders and Invoices accessors.
        ''' </summary>
        Public Overloads ReadOnly Property Properties() As CustomerOrdersListDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the base command set as the concrete CommandSet, which declares no commands.
        ''' </summary>
        Public Overloads ReadOnly Property Commands() As CustomerOrdersListDetail.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the base method set as the concrete MethodSet, which declares no methods.
        ''' </summary>
        Public Overloads ReadOnly Property Methods() As CustomerOrdersListDetail.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Query for the Customers collection: the whole Customers set of the ApplicationData
        ''' source, with no filter, sort or include applied.
        ''' </summary>
        Private Function CustomersQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.ApplicationData.Customers
        End Function
        
        ''' <summary>
        ''' Builds the Orders query from the customer selected at the moment of the call. For
        ''' example, if customer A is selected, the result is A's order-header loader with Invoice
        ''' included; if nothing is selected, the result is Nothing.
        ''' </summary>
        Private Function OrdersQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            Dim _collection As Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.OrderHeader)
            ' Without a selected customer there is no related set to query, and reading Details on
            ' a Nothing item would fail, so the method returns early.
            If (Me.Screen.Customers.SelectedItem Is Nothing) Then
                Return Nothing
            End If
            
            ' The OrderHeader navigation property of the selected customer is loadable, and its
            ' Loader is the query for that customer's related order headers. It is cast to a typed
            ' queryable so that Include can be applied to it.
            _collection = DirectCast(DirectCast(Me.Screen.Customers.SelectedItem.Details.Properties.OrderHeader, Microsoft.LightSwitch.Details.ILoadableProperty).Loader,  _
                    Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.OrderHeader))
            ' If the loader is missing or is not a typed order-header query, the cast yields
            ' Nothing, and the method returns Nothing instead of passing it to Include.
            If (_collection Is Nothing) Then
                Return Nothing
            End If
            
            ' Adds the Invoice navigation to the query, so each loaded order header comes with its
            ' related invoice.
            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Of LightSwitchApplication.OrderHeader)(_collection, "Invoice")
        End Function
        
        ''' <summary>
        ''' Same pattern as OrdersQuery, but built on the selected customer's Invoices navigation,
        ''' and each invoice's OrderHeader is included.
        ''' </summary>
        Private Function InvoicesQuery() As Microsoft.LightSwitch.IDataServiceQueryable
            Dim _collection As Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.Invoice)
            ' Returns Nothing while no customer is selected, the same guard as in OrdersQuery.
            If (Me.Screen.Customers.SelectedItem Is Nothing) Then
                Return Nothing
            End If
            
            ' Takes the loader query behind the selected customer's Invoices property and casts it
            ' to a typed invoice queryable.
            _collection = DirectCast(DirectCast(Me.Screen.Customers.SelectedItem.Details.Properties.Invoices, Microsoft.LightSwitch.Details.ILoadableProperty).Loader,  _
                    Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.Invoice))
            ' Returns Nothing if the loader is absent, so Include never receives a Nothing source.
            If (_collection Is Nothing) Then
                Return Nothing
            End If
            
            ' Includes OrderHeader, so each invoice arrives with its order header, the reverse of
            ' the include used in OrdersQuery.
            Return Microsoft.LightSwitch.DataServiceQueryable.Include(Of LightSwitchApplication.Invoice)(_collection, "OrderHeader")
        End Function
        
''' <summary>
''' Typed view over the screen's properties. Each accessor looks up its item with the matching
''' shared entry as the key.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CustomerOrdersListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
            
            ''' <summary>
            ''' Returns the Customers screen property, found with the
            ''' PropertySetProperties.Customers entry and cast to its concrete collection property
            ''' type.
            ''' </summary>
            Public ReadOnly Property Customers() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Customer)
                Get
                    Return DirectCast(Me.GetItem(DetailsClass.PropertySetProperties.Customers),  _
                            Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Customer))
                End Get
            End Property
            
            ''' <summary>
            ''' Returns the Orders screen property, found with the Orders entry.
            ''' </summary>
            Public ReadOnly Property Orders() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.OrderHeader)
                Get
                    Return DirectCast(Me.GetItem(DetailsClass.PropertySetProperties.Orders),  _
                            Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.OrderHeader))
                End Get
            End Property
            
            ''' <summary>
            ''' Returns the Invoices screen property, found with the Invoices entry.
            ''' </summary>
            Public ReadOnly Property Invoices() As Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Invoice)
                Get
                    Return DirectCast(Me.GetItem(DetailsClass.PropertySetProperties.Invoices),  _
                            Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomerOrdersListDetail, DetailsClass, LightSwitchApplication.Invoice))
                End Get
            End Property
        End Class
        
''' <summary>
''' Typed command set, which adds no commands to the base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CustomerOrdersListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
        End Class
        
''' <summary>
''' Typed method set, which adds no methods to the base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CustomerOrdersListDetail, DetailsClass)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
            
        End Class
        
''' <summary>
''' Holds one shared Entry per screen collection. Each Entry binds a name to its storage stub and to
''' its validate, query, selection-changed, collection-changed and loaded callbacks.
''' </summary>
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Friend NotInheritable Class PropertySetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
            
            ''' <summary>
            ''' Entry for Customers. Its arguments are, in order, the name, a stub that exposes
            ''' _Customers, and then the validate, create query, selection changed, collection
            ''' changed and loaded callbacks, and the argument order decides which callback fills
            ''' each role.
            ''' </summary>
            Public Shared ReadOnly Customers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Customer).Entry("Customers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Customer).Data)(AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_Stub), AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_Validate, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_CreateQuery, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_SelectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_OnCollectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Customers_OnLoaded)
            
            ''' <summary>
            ''' Entry for Orders, built in the same argument order and pointing at the _Orders
            ''' callbacks.
            ''' </summary>
            Public Shared ReadOnly Orders As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.OrderHeader).Entry("Orders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.OrderHeader).Data)(AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_Stub), AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_Validate, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_CreateQuery, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_SelectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_OnCollectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Orders_OnLoaded)
            
            ''' <summary>
            ''' Entry for Invoices, built in the same argument order and pointing at the _Invoices
            ''' callbacks.
            ''' </summary>
            Public Shared ReadOnly Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Invoice).Entry("Invoices", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Invoice).Data)(AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_Stub), AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_Validate, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_CreateQuery, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_SelectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_OnCollectionChanged, AddressOf LightSwitchApplication.CustomerOrdersListDetail.DetailsClass.PropertySetProperties._Invoices_OnLoaded)
            
            ''' <summary>
            ''' Hands the callback the given details instance, its _Customers storage and the extra
            ''' state object, so the shared entry can work on per-instance data.
            ''' </summary>
            Private Shared Sub _Customers_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Customer).Data), ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Customers, sf)
            End Sub
            
            ''' <summary>
            ''' Adds no validation results for Customers.
            ''' </summary>
            Private Shared Sub _Customers_Validate(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' The args array is ignored, and the query comes from CustomersQuery on the given
            ''' details instance.
            ''' </summary>
            Private Shared Function _Customers_CreateQuery(ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.CustomersQuery
            End Function
            
            ''' <summary>
            ''' Does nothing when the customer selection changes.
            ''' </summary>
            Private Shared Sub _Customers_SelectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
            End Sub
            
            ''' <summary>
            ''' Does nothing when the Customers collection changes.
            ''' </summary>
            Private Shared Sub _Customers_OnCollectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            ''' <summary>
            ''' Ignores whether the Customers load succeeded.
            ''' </summary>
            Private Shared Sub _Customers_OnLoaded(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal succeeded As Boolean)
            End Sub
            
            ''' <summary>
            ''' Passes this instance's _Orders storage to the callback, in the same way as
            ''' _Customers_Stub.
            ''' </summary>
            Private Shared Sub _Orders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.OrderHeader).Data), ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Orders, sf)
            End Sub
            
            ''' <summary>
            ''' Adds no validation results for Orders.
            ''' </summary>
            Private Shared Sub _Orders_Validate(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Ignores args and delegates to OrdersQuery, which depends on the selected customer.
            ''' </summary>
            Private Shared Function _Orders_CreateQuery(ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.OrdersQuery
            End Function
            
            ''' <summary>
            ''' Does nothing when the order selection changes.
            ''' </summary>
            Private Shared Sub _Orders_SelectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
            End Sub
            
            ''' <summary>
            ''' Does nothing when the Orders collection changes.
            ''' </summary>
            Private Shared Sub _Orders_OnCollectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            ''' <summary>
            ''' Ignores whether the Orders load succeeded.
            ''' </summary>
            Private Shared Sub _Orders_OnLoaded(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal succeeded As Boolean)
            End Sub
            
            ''' <summary>
            ''' Passes this instance's _Invoices storage to the callback.
            ''' </summary>
            Private Shared Sub _Invoices_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.CustomerOrdersListDetail, LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, LightSwitchApplication.Invoice).Data), ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Invoices, sf)
            End Sub
            
            ''' <summary>
            ''' Adds no validation results for Invoices.
            ''' </summary>
            Private Shared Sub _Invoices_Validate(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal r As Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Ignores args and delegates to InvoicesQuery, which depends on the selected customer.
            ''' </summary>
            Private Shared Function _Invoices_CreateQuery(ByVal d As LightSwitchApplication.CustomerOrdersListDetail.DetailsClass, ByVal args() As Object) As Microsoft.LightSwitch.IDataServiceQueryable
                Return d.InvoicesQuery
            End Function
            
            ''' <summary>
            ''' Does nothing when the invoice selection changes.
            ''' </summary>
            Private Shared Sub _Invoices_SelectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail)
            End Sub
            
            ''' <summary>
            ''' Does nothing when the Invoices collection changes.
            ''' </summary>
            Private Shared Sub _Invoices_OnCollectionChanged(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            ''' <summary>
            ''' Ignores whether the Invoices load succeeded.
            ''' </summary>
            Private Shared Sub _Invoices_OnLoaded(ByVal s As LightSwitchApplication.CustomerOrdersListDetail, ByVal succeeded As Boolean)
            End Sub
            
        End Class
        
''' <summary>
''' Would hold shared entries for commands, but it declares none, matching the empty CommandSet.
''' </summary>
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Friend NotInheritable Class CommandSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
        End Class
        
''' <summary>
''' Would hold shared entries for methods, but it declares none, matching the empty MethodSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
Friend NotInheritable Class MethodSetProperties
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                
            End Sub
        End Class
    End Class
    
End Class

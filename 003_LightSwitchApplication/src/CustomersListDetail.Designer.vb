Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class CustomersListDetail
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CustomersListDetail, CustomersListDetail.DetailsClass)
    
    '''<summary>
    '''The default constructor for CustomersListDetail
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CustomersListDetail")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CustomersListDetail
        Return New CustomersListDetail()
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Customers() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Customer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, CustomersListDetail.DetailsClass.PropertySetProperties.Customers)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Orders() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.OrderHeader)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, CustomersListDetail.DetailsClass.PropertySetProperties.Orders)
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Global.LightSwitchApplication.Invoice)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).GetValue(Of Global.LightSwitchApplication.Invoice)(Me, CustomersListDetail.DetailsClass.PropertySetProperties.Invoices)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for CustomersListDetail
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass, CustomersListDetail.DetailsClass.PropertySet, CustomersListDetail.DetailsClass.CommandSet, CustomersListDetail.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CustomersListDetailEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Orders As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data
        
        Shared Sub New()
            __CustomersListDetailEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CustomersListDetail, CustomersListDetail.DetailsClass).Entry(AddressOf __CustomersListDetail_InvokeInitializeDataWorkspace, AddressOf __CustomersListDetail_InvokeSavingEvent, AddressOf __CustomersListDetail_InvokeSavedEvent, AddressOf __CustomersListDetail_InvokeClosingEvent, AddressOf __CustomersListDetail_InvokeCreated, AddressOf __CustomersListDetail_InvokeActivated, AddressOf __CustomersListDetail_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry = CustomersListDetail.DetailsClass.PropertySetProperties.Customers
        End Sub
        
        Private Shared Sub __CustomersListDetail_InvokeInitializeDataWorkspace(ByVal screen As CustomersListDetail, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __CustomersListDetail_InvokeSavingEvent(ByVal screen As CustomersListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CustomersListDetail_InvokeSavedEvent(ByVal screen As CustomersListDetail)
        End Sub
        
        Private Shared Function __CustomersListDetail_InvokeClosingEvent(ByVal screen As CustomersListDetail) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CustomersListDetail_InvokeCreated(ByVal screen As CustomersListDetail)
        End Sub
        
        Private Shared Sub __CustomersListDetail_InvokeActivated(ByVal screen As CustomersListDetail)
        End Sub
        
        Private Shared Function __CustomersListDetail_InvokeSaveErrorEvent(ByVal screen As CustomersListDetail, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CustomersListDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CustomersListDetail.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CustomersListDetail.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Private Function CustomersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.ApplicationData.Customers
        End Function
        
        Private Function OrdersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Dim query As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderHeader)
            If Me.Screen.Customers.SelectedItem Is Nothing Then
                Return Nothing
            End If
            query = CType(CType(Me.Screen.Customers.SelectedItem.Details.Properties.OrderHeader, Global.Microsoft.LightSwitch.Details.ILoadableProperty).Loader, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.OrderHeader))
            If query Is Nothing Then
                Return Nothing
            End If
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of Global.LightSwitchApplication.OrderHeader)(query, "Invoice")
        End Function
        
        Private Function InvoicesQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Dim query As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.Invoice)
            If Me.Screen.Customers.SelectedItem Is Nothing Then
                Return Nothing
            End If
            query = CType(CType(Me.Screen.Customers.SelectedItem.Details.Properties.Invoices, Global.Microsoft.LightSwitch.Details.ILoadableProperty).Loader, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Global.LightSwitchApplication.Invoice))
            If query Is Nothing Then
                Return Nothing
            End If
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Of Global.LightSwitchApplication.Invoice)(query, "OrderHeader")
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CustomersListDetail, CustomersListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Customers() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return CType(MyBase.GetItem(CustomersListDetail.DetailsClass.PropertySetProperties.Customers), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property
            
            Public ReadOnly Property Orders() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader)
                Get
                    Return CType(MyBase.GetItem(CustomersListDetail.DetailsClass.PropertySetProperties.Orders), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader))
                End Get
            End Property
            
            Public ReadOnly Property Invoices() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice)
                Get
                    Return CType(MyBase.GetItem(CustomersListDetail.DetailsClass.PropertySetProperties.Invoices), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CustomersListDetail, CustomersListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CustomersListDetail, CustomersListDetail.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Customers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Entry("Customers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _Customers_Stub), AddressOf _Customers_Validate, AddressOf _Customers_CreateQuery, AddressOf _Customers_SelectionChanged, AddressOf _Customers_OnCollectionChanged, AddressOf _Customers_OnLoaded)
            
            Public Shared ReadOnly Orders As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("Orders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data)(AddressOf _Orders_Stub), AddressOf _Orders_Validate, AddressOf _Orders_CreateQuery, AddressOf _Orders_SelectionChanged, AddressOf _Orders_OnCollectionChanged, AddressOf _Orders_OnLoaded)
            
            Public Shared ReadOnly Invoices As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Entry("Invoices", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data)(AddressOf _Invoices_Stub), AddressOf _Invoices_Validate, AddressOf _Invoices_CreateQuery, AddressOf _Invoices_SelectionChanged, AddressOf _Invoices_OnCollectionChanged, AddressOf _Invoices_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Customers_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal details As CustomersListDetail.DetailsClass, ByVal state As Object)
                callback(details, details._Customers, state)
            End Sub
            
            Private Shared Sub _Customers_Validate(ByVal screen As CustomersListDetail, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Customers_CreateQuery(ByVal details As CustomersListDetail.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.CustomersQuery()
            End Function
            
            Private Shared Sub _Customers_SelectionChanged(ByVal screen As CustomersListDetail)
            End Sub
            
            Private Shared Sub _Customers_OnCollectionChanged(ByVal screen As CustomersListDetail, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Customers_OnLoaded(ByVal screen As CustomersListDetail, ByVal succeeded As Boolean)
            End Sub
            
            Private Shared Sub _Orders_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal details As CustomersListDetail.DetailsClass, ByVal state As Object)
                callback(details, details._Orders, state)
            End Sub
            
            Private Shared Sub _Orders_Validate(ByVal screen As CustomersListDetail, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Orders_CreateQuery(ByVal details As CustomersListDetail.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.OrdersQuery()
            End Function
            
            Private Shared Sub _Orders_SelectionChanged(ByVal screen As CustomersListDetail)
            End Sub
            
            Private Shared Sub _Orders_OnCollectionChanged(ByVal screen As CustomersListDetail, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Orders_OnLoaded(ByVal screen As CustomersListDetail, ByVal succeeded As Boolean)
            End Sub
            
            Private Shared Sub _Invoices_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CustomersListDetail.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of CustomersListDetail, CustomersListDetail.DetailsClass, Global.LightSwitchApplication.Invoice).Data), ByVal details As CustomersListDetail.DetailsClass, ByVal state As Object)
                callback(details, details._Invoices, state)
            End Sub
            
            Private Shared Sub _Invoices_Validate(ByVal screen As CustomersListDetail, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Invoices_CreateQuery(ByVal details As CustomersListDetail.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.InvoicesQuery()
            End Function
            
            Private Shared Sub _Invoices_SelectionChanged(ByVal screen As CustomersListDetail)
            End Sub
            
            Private Shared Sub _Invoices_OnCollectionChanged(ByVal screen As CustomersListDetail, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Invoices_OnLoaded(ByVal screen As CustomersListDetail, ByVal succeeded As Boolean)
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class CommandSetProperties
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class MethodSetProperties
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
    End Class
End Class

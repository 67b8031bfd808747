Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class SearchOrdersByCustomerCountry
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchOrdersByCustomerCountry, DetailsClass)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchOrdersByCustomerCountry")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersByCustomerCountry, DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchOrdersByCustomerCountry
        Return New SearchOrdersByCustomerCountry()
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            Return CType(CType(Me.Details, Global.Microsoft.LightSwitch.Details.Client.IScreenDetails).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Orders() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of OrderHeader)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersByCustomerCountry, DetailsClass).GetValue(Of OrderHeader)(Me, DetailsClass.PropertySetProperties.Orders)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersByCustomerCountry, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchOrdersByCustomerCountryEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchOrdersByCustomerCountry, DetailsClass).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of LightSwitchApplication.SearchOrdersByCustomerCountry, LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass).Entry(AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeInitializeDataWorkspace, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeSavingEvent, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeSavedEvent, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeClosingEvent, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeCreated, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeActivated, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.__SearchOrdersByCustomerCountry_InvokeSaveErrorEvent)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Orders As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, DetailsClass, OrderHeader).Data
        
        Shared Sub New()
            Dim unused0 As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, DetailsClass, OrderHeader).Entry = DetailsClass.PropertySetProperties.Orders
        End Sub
        
        Private Shared Sub __SearchOrdersByCustomerCountry_InvokeInitializeDataWorkspace(ByVal s As SearchOrdersByCustomerCountry, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchOrdersByCustomerCountry_InvokeSavingEvent(ByVal s As SearchOrdersByCustomerCountry) As Boolean
            Dim result As Boolean = false
            Return result
        End Function
        
        Private Shared Sub __SearchOrdersByCustomerCountry_InvokeSavedEvent(ByVal s As SearchOrdersByCustomerCountry)
        End Sub
        
        Private Shared Function __SearchOrdersByCustomerCountry_InvokeClosingEvent(ByVal s As SearchOrdersByCustomerCountry) As Boolean
            Dim result As Boolean = false
            Return result
        End Function
        
        Private Shared Sub __SearchOrdersByCustomerCountry_InvokeCreated(ByVal s As SearchOrdersByCustomerCountry)
        End Sub
        
        Private Shared Sub __SearchOrdersByCustomerCountry_InvokeActivated(ByVal s As SearchOrdersByCustomerCountry)
        End Sub
        
        Private Shared Function __SearchOrdersByCustomerCountry_InvokeSaveErrorEvent(ByVal s As SearchOrdersByCustomerCountry, ByVal ex As Global.System.Exception) As Boolean
            Dim result As Boolean = false
            Return result
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As DetailsClass.PropertySet
            Get
                Return CType(MyBase.Properties,DetailsClass.PropertySet)
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As DetailsClass.CommandSet
            Get
                Return CType(MyBase.Commands,DetailsClass.CommandSet)
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As DetailsClass.MethodSet
            Get
                Return CType(MyBase.Methods,DetailsClass.MethodSet)
            End Get
        End Property
        
        Private Function OrdersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Global.Microsoft.LightSwitch.DataServiceQueryable.Include(Me.Screen.DataWorkspace.ApplicationData.OrderHeaders.Where(Function(o As Global.LightSwitchApplication.OrderHeader) (o.ShipCountry.CompareTo(o.Customer.Country) = 0)), "Customer"), "Invoice")
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchOrdersByCustomerCountry, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Orders() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, DetailsClass, OrderHeader)
                Get
                    Return CType(MyBase.GetItem(DetailsClass.PropertySetProperties.Orders),Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, DetailsClass, OrderHeader))
                End Get
            End Property
            
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchOrdersByCustomerCountry, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchOrdersByCustomerCountry, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Orders As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, DetailsClass, OrderHeader).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.SearchOrdersByCustomerCountry, LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass, LightSwitchApplication.OrderHeader).Entry("Orders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, SearchOrdersByCustomerCountry.DetailsClass, OrderHeader).Data)(AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_Stub), AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_Validate, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_CreateQuery, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_SelectionChanged, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_OnCollectionChanged, AddressOf LightSwitchApplication.SearchOrdersByCustomerCountry.DetailsClass.PropertySetProperties._Orders_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Orders_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchOrdersByCustomerCountry, SearchOrdersByCustomerCountry.DetailsClass, OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Orders, sf)
            End Sub
            
            Private Shared Sub _Orders_Validate(ByVal s As SearchOrdersByCustomerCountry, ByVal r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Orders_CreateQuery(ByVal d As DetailsClass, ByVal args() As Object) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return d.OrdersQuery()
            End Function
            
            Private Shared Sub _Orders_SelectionChanged(ByVal s As SearchOrdersByCustomerCountry)
            End Sub
            
            Private Shared Sub _Orders_OnCollectionChanged(ByVal s As SearchOrdersByCustomerCountry, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Orders_OnLoaded(ByVal s As SearchOrdersByCustomerCountry, ByVal succeeded As Boolean)
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class CommandSetProperties
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class MethodSetProperties
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
    End Class
    
End Class

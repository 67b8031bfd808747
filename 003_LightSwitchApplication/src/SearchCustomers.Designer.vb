Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class SearchCustomers
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchCustomers, SearchCustomers.DetailsClass)
    
    '''<summary>
    '''The default constructor for SearchCustomers
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchCustomers")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchCustomers, SearchCustomers.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchCustomers
        Return New SearchCustomers()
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
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchCustomers, SearchCustomers.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, SearchCustomers.DetailsClass.PropertySetProperties.Customers)
        End Get
    End Property
    
    '''<summary>
    '''The Details class for SearchCustomers
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchCustomers, SearchCustomers.DetailsClass, SearchCustomers.DetailsClass.PropertySet, SearchCustomers.DetailsClass.CommandSet, SearchCustomers.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchCustomersEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchCustomers, SearchCustomers.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Customers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Data
        
        Shared Sub New()
            __SearchCustomersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchCustomers, SearchCustomers.DetailsClass).Entry(AddressOf __SearchCustomers_InvokeInitializeDataWorkspace, AddressOf __SearchCustomers_InvokeSavingEvent, AddressOf __SearchCustomers_InvokeSavedEvent, AddressOf __SearchCustomers_InvokeClosingEvent, AddressOf __SearchCustomers_InvokeCreated, AddressOf __SearchCustomers_InvokeActivated, AddressOf __SearchCustomers_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Entry = SearchCustomers.DetailsClass.PropertySetProperties.Customers
        End Sub
        
        Private Shared Sub __SearchCustomers_InvokeInitializeDataWorkspace(ByVal screen As SearchCustomers, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchCustomers_InvokeSavingEvent(ByVal screen As SearchCustomers) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchCustomers_InvokeSavedEvent(ByVal screen As SearchCustomers)
        End Sub
        
        Private Shared Function __SearchCustomers_InvokeClosingEvent(ByVal screen As SearchCustomers) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __SearchCustomers_InvokeCreated(ByVal screen As SearchCustomers)
        End Sub
        
        Private Shared Sub __SearchCustomers_InvokeActivated(ByVal screen As SearchCustomers)
        End Sub
        
        Private Shared Function __SearchCustomers_InvokeSaveErrorEvent(ByVal screen As SearchCustomers, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As SearchCustomers.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As SearchCustomers.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As SearchCustomers.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchCustomers, SearchCustomers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property Customers() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return CType(MyBase.GetItem(SearchCustomers.DetailsClass.PropertySetProperties.Customers), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchCustomers, SearchCustomers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchCustomers, SearchCustomers.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly Customers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Entry("Customers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of SearchCustomers.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _Customers_Stub), AddressOf _Customers_Validate, AddressOf _Customers_CreateQuery, AddressOf _Customers_SelectionChanged, AddressOf _Customers_OnCollectionChanged, AddressOf _Customers_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _Customers_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of SearchCustomers.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchCustomers, SearchCustomers.DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal details As SearchCustomers.DetailsClass, ByVal state As Object)
                callback(details, details._Customers, state)
            End Sub
            
            Private Shared Sub _Customers_Validate(ByVal screen As SearchCustomers, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Customers_CreateQuery(ByVal details As SearchCustomers.DetailsClass, ByVal args As Object()) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return details.CustomersQuery()
            End Function
            
            Private Shared Sub _Customers_SelectionChanged(ByVal screen As SearchCustomers)
            End Sub
            
            Private Shared Sub _Customers_OnCollectionChanged(ByVal screen As SearchCustomers, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _Customers_OnLoaded(ByVal screen As SearchCustomers, ByVal succeeded As Boolean)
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

Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class SearchMostActiveCustomers
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of SearchMostActiveCustomers, DetailsClass)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:SearchMostActiveCustomers")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchMostActiveCustomers, DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As SearchMostActiveCustomers
        Return New SearchMostActiveCustomers()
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
    Public ReadOnly Property MostActiveCustomers() As Global.Microsoft.LightSwitch.Framework.Client.VisualCollection(Of Customer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchMostActiveCustomers, DetailsClass).GetValue(Of Customer)(Me, DetailsClass.PropertySetProperties.MostActiveCustomers)
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchMostActiveCustomers, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __SearchMostActiveCustomersEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of SearchMostActiveCustomers, DetailsClass).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of LightSwitchApplication.SearchMostActiveCustomers, LightSwitchApplication.SearchMostActiveCustomers.DetailsClass).Entry(AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeInitializeDataWorkspace, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeSavingEvent, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeSavedEvent, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeClosingEvent, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeCreated, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeActivated, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.__SearchMostActiveCustomers_InvokeSaveErrorEvent)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _MostActiveCustomers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, DetailsClass, Customer).Data
        
        Shared Sub New()
            Dim unused0 As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, DetailsClass, Customer).Entry = DetailsClass.PropertySetProperties.MostActiveCustomers
        End Sub
        
        Private Shared Sub __SearchMostActiveCustomers_InvokeInitializeDataWorkspace(ByVal s As SearchMostActiveCustomers, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        End Sub
        
        Private Shared Function __SearchMostActiveCustomers_InvokeSavingEvent(ByVal s As SearchMostActiveCustomers) As Boolean
            Dim result As Boolean = false
            Return result
        End Function
        
        Private Shared Sub __SearchMostActiveCustomers_InvokeSavedEvent(ByVal s As SearchMostActiveCustomers)
        End Sub
        
        Private Shared Function __SearchMostActiveCustomers_InvokeClosingEvent(ByVal s As SearchMostActiveCustomers) As Boolean
            Dim result As Boolean = false
            Return result
        End Function
        
        Private Shared Sub __SearchMostActiveCustomers_InvokeCreated(ByVal s As SearchMostActiveCustomers)
        End Sub
        
        Private Shared Sub __SearchMostActiveCustomers_InvokeActivated(ByVal s As SearchMostActiveCustomers)
        End Sub
        
        Private Shared Function __SearchMostActiveCustomers_InvokeSaveErrorEvent(ByVal s As SearchMostActiveCustomers, ByVal ex As Global.System.Exception) As Boolean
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
        
        Private Function MostActiveCustomersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable
            Return Me.Screen.DataWorkspace.ApplicationData.MostActiveCustomers()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of SearchMostActiveCustomers, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property MostActiveCustomers() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, DetailsClass, Customer)
                Get
                    Return CType(MyBase.GetItem(DetailsClass.PropertySetProperties.MostActiveCustomers),Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, DetailsClass, Customer))
                End Get
            End Property
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of SearchMostActiveCustomers, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of SearchMostActiveCustomers, DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
        End Class
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly MostActiveCustomers As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, DetailsClass, Customer).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of LightSwitchApplication.SearchMostActiveCustomers, LightSwitchApplication.SearchMostActiveCustomers.DetailsClass, LightSwitchApplication.Customer).Entry("MostActiveCustomers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, SearchMostActiveCustomers.DetailsClass, Customer).Data)(AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_Stub), AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_Validate, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_CreateQuery, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_SelectionChanged, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_OnCollectionChanged, AddressOf LightSwitchApplication.SearchMostActiveCustomers.DetailsClass.PropertySetProperties._MostActiveCustomers_OnLoaded)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _MostActiveCustomers_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.Client.ScreenCollectionProperty(Of SearchMostActiveCustomers, SearchMostActiveCustomers.DetailsClass, Customer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MostActiveCustomers, sf)
            End Sub
            
            Private Shared Sub _MostActiveCustomers_Validate(ByVal s As SearchMostActiveCustomers, ByVal r As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Function _MostActiveCustomers_CreateQuery(ByVal d As DetailsClass, ByVal args() As Object) As Global.Microsoft.LightSwitch.IDataServiceQueryable
                Return d.MostActiveCustomersQuery()
            End Function
            
            Private Shared Sub _MostActiveCustomers_SelectionChanged(ByVal s As SearchMostActiveCustomers)
            End Sub
            
            Private Shared Sub _MostActiveCustomers_OnCollectionChanged(ByVal s As SearchMostActiveCustomers, ByVal e As Global.System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            End Sub
            
            Private Shared Sub _MostActiveCustomers_OnLoaded(ByVal s As SearchMostActiveCustomers, ByVal succeeded As Boolean)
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

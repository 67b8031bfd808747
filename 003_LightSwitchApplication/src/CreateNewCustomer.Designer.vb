Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class CreateNewCustomer
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CreateNewCustomer, CreateNewCustomer.DetailsClass)
    
    '''<summary>
    '''The default constructor for CreateNewCustomer
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewCustomer")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CreateNewCustomer
        Return New CreateNewCustomer()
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
    Public Property CustomerProperty() As Global.LightSwitchApplication.Customer
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass).GetValue(Of Global.LightSwitchApplication.Customer)(Me, CreateNewCustomer.DetailsClass.PropertySetProperties.CustomerProperty)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass).SetValue(Of Global.LightSwitchApplication.Customer)(Me, CreateNewCustomer.DetailsClass.PropertySetProperties.CustomerProperty, value)
        End Set
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewCustomer_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewCustomer_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewCustomer
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, CreateNewCustomer.DetailsClass.PropertySet, CreateNewCustomer.DetailsClass.CommandSet, CreateNewCustomer.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewCustomerEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CustomerProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Data
        
        Shared Sub New()
            __CreateNewCustomerEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewCustomer, CreateNewCustomer.DetailsClass).Entry(AddressOf __CreateNewCustomer_InvokeInitializeDataWorkspace, AddressOf __CreateNewCustomer_InvokeSavingEvent, AddressOf __CreateNewCustomer_InvokeSavedEvent, AddressOf __CreateNewCustomer_InvokeClosingEvent, AddressOf __CreateNewCustomer_InvokeCreated, AddressOf __CreateNewCustomer_InvokeActivated, AddressOf __CreateNewCustomer_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Entry = CreateNewCustomer.DetailsClass.PropertySetProperties.CustomerProperty
        End Sub
        
        Private Shared Sub __CreateNewCustomer_InvokeInitializeDataWorkspace(ByVal screen As CreateNewCustomer, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewCustomer_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewCustomer_InvokeSavingEvent(ByVal screen As CreateNewCustomer) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewCustomer_InvokeSavedEvent(ByVal screen As CreateNewCustomer)
            screen.CreateNewCustomer_Saved()
        End Sub
        
        Private Shared Function __CreateNewCustomer_InvokeClosingEvent(ByVal screen As CreateNewCustomer) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewCustomer_InvokeCreated(ByVal screen As CreateNewCustomer)
        End Sub
        
        Private Shared Sub __CreateNewCustomer_InvokeActivated(ByVal screen As CreateNewCustomer)
        End Sub
        
        Private Shared Function __CreateNewCustomer_InvokeSaveErrorEvent(ByVal screen As CreateNewCustomer, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewCustomer.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewCustomer.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewCustomer.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CreateNewCustomer, CreateNewCustomer.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property CustomerProperty() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return CType(MyBase.GetItem(CreateNewCustomer.DetailsClass.PropertySetProperties.CustomerProperty), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CreateNewCustomer, CreateNewCustomer.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CreateNewCustomer, CreateNewCustomer.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly CustomerProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Entry("CustomerProperty", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CreateNewCustomer.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _CustomerProperty_Stub), AddressOf _CustomerProperty_Validate, AddressOf _CustomerProperty_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _CustomerProperty_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CreateNewCustomer.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewCustomer, CreateNewCustomer.DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal details As CreateNewCustomer.DetailsClass, ByVal state As Object)
                callback(details, details._CustomerProperty, state)
            End Sub
            
            Private Shared Sub _CustomerProperty_Validate(ByVal screen As CreateNewCustomer, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _CustomerProperty_OnValueChanged(ByVal screen As CreateNewCustomer)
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

Option Strict On
Option Explicit On

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Partial Public NotInheritable Class CreateNewInvoice
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CreateNewInvoice, CreateNewInvoice.DetailsClass)
    
    '''<summary>
    '''The default constructor for CreateNewInvoice
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewInvoice")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass).Initialize(Me)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public Shared Function CreateInstance() As CreateNewInvoice
        Return New CreateNewInvoice()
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
    Public Property InvoiceProperty() As Global.LightSwitchApplication.Invoice
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass).GetValue(Of Global.LightSwitchApplication.Invoice)(Me, CreateNewInvoice.DetailsClass.PropertySetProperties.InvoiceProperty)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass).SetValue(Of Global.LightSwitchApplication.Invoice)(Me, CreateNewInvoice.DetailsClass.PropertySetProperties.InvoiceProperty, value)
        End Set
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewInvoice_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewInvoice_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewInvoice
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, CreateNewInvoice.DetailsClass.PropertySet, CreateNewInvoice.DetailsClass.CommandSet, CreateNewInvoice.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewInvoiceEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _InvoiceProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Data
        
        Shared Sub New()
            __CreateNewInvoiceEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewInvoice, CreateNewInvoice.DetailsClass).Entry(AddressOf __CreateNewInvoice_InvokeInitializeDataWorkspace, AddressOf __CreateNewInvoice_InvokeSavingEvent, AddressOf __CreateNewInvoice_InvokeSavedEvent, AddressOf __CreateNewInvoice_InvokeClosingEvent, AddressOf __CreateNewInvoice_InvokeCreated, AddressOf __CreateNewInvoice_InvokeActivated, AddressOf __CreateNewInvoice_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Entry = CreateNewInvoice.DetailsClass.PropertySetProperties.InvoiceProperty
        End Sub
        
        Private Shared Sub __CreateNewInvoice_InvokeInitializeDataWorkspace(ByVal screen As CreateNewInvoice, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewInvoice_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewInvoice_InvokeSavingEvent(ByVal screen As CreateNewInvoice) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewInvoice_InvokeSavedEvent(ByVal screen As CreateNewInvoice)
            screen.CreateNewInvoice_Saved()
        End Sub
        
        Private Shared Function __CreateNewInvoice_InvokeClosingEvent(ByVal screen As CreateNewInvoice) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewInvoice_InvokeCreated(ByVal screen As CreateNewInvoice)
        End Sub
        
        Private Shared Sub __CreateNewInvoice_InvokeActivated(ByVal screen As CreateNewInvoice)
        End Sub
        
        Private Shared Function __CreateNewInvoice_InvokeSaveErrorEvent(ByVal screen As CreateNewInvoice, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewInvoice.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewInvoice.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewInvoice.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CreateNewInvoice, CreateNewInvoice.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property InvoiceProperty() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice)
                Get
                    Return CType(MyBase.GetItem(CreateNewInvoice.DetailsClass.PropertySetProperties.InvoiceProperty), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CreateNewInvoice, CreateNewInvoice.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CreateNewInvoice, CreateNewInvoice.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly InvoiceProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Entry("InvoiceProperty", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CreateNewInvoice.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Data)(AddressOf _InvoiceProperty_Stub), AddressOf _InvoiceProperty_Validate, AddressOf _InvoiceProperty_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _InvoiceProperty_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CreateNewInvoice.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewInvoice, CreateNewInvoice.DetailsClass, Global.LightSwitchApplication.Invoice).Data), ByVal details As CreateNewInvoice.DetailsClass, ByVal state As Object)
                callback(details, details._InvoiceProperty, state)
            End Sub
            
            Private Shared Sub _InvoiceProperty_Validate(ByVal screen As CreateNewInvoice, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _InvoiceProperty_OnValueChanged(ByVal screen As CreateNewInvoice)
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

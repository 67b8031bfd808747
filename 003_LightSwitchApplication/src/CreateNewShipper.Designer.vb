Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.RuntimeServer.ModelSerialization

Partial Public Class CreateNewShipper
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CreateNewShipper, CreateNewShipper.DetailsClass)

    #Region "Created methods"

    ''' <summary>
    ''' Creates a new instance of the <see cref="CreateNewShipper"/> screen.
    ''' </summary>
    Public Shared Function CreateInstance() As CreateNewShipper
        Return New CreateNewShipper()
    End Function

    #End Region

    #Region "Designer generated code"

    '''<summary>
    '''The default constructor for CreateNewShipper
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewShipper")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass).Initialize(Me)
    End Sub
    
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
    Public Property ShipperProperty() As Global.LightSwitchApplication.Shipper
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass).GetValue(Of Global.LightSwitchApplication.Shipper)(Me, CreateNewShipper.DetailsClass.PropertySetProperties.ShipperProperty)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass).SetValue(Of Global.LightSwitchApplication.Shipper)(Me, CreateNewShipper.DetailsClass.PropertySetProperties.ShipperProperty, value)
        End Set
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewShipper_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewShipper_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewShipper
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass, CreateNewShipper.DetailsClass.PropertySet, CreateNewShipper.DetailsClass.CommandSet, CreateNewShipper.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewShipperEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ShipperProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Data
        
        Shared Sub New()
            __CreateNewShipperEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewShipper, CreateNewShipper.DetailsClass).Entry(AddressOf __CreateNewShipper_InvokeInitializeDataWorkspace, AddressOf __CreateNewShipper_InvokeSavingEvent, AddressOf __CreateNewShipper_InvokeSavedEvent, AddressOf __CreateNewShipper_InvokeClosingEvent, AddressOf __CreateNewShipper_InvokeCreated, AddressOf __CreateNewShipper_InvokeActivated, AddressOf __CreateNewShipper_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Entry = CreateNewShipper.DetailsClass.PropertySetProperties.ShipperProperty
        End Sub
        
        Private Shared Sub __CreateNewShipper_InvokeInitializeDataWorkspace(ByVal screen As CreateNewShipper, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewShipper_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewShipper_InvokeSavingEvent(ByVal screen As CreateNewShipper) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewShipper_InvokeSavedEvent(ByVal screen As CreateNewShipper)
            screen.CreateNewShipper_Saved()
        End Sub
        
        Private Shared Function __CreateNewShipper_InvokeClosingEvent(ByVal screen As CreateNewShipper) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewShipper_InvokeCreated(ByVal screen As CreateNewShipper)
        End Sub
        
        Private Shared Sub __CreateNewShipper_InvokeActivated(ByVal screen As CreateNewShipper)
        End Sub
        
        Private Shared Function __CreateNewShipper_InvokeSaveErrorEvent(ByVal screen As CreateNewShipper, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewShipper.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewShipper.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewShipper.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CreateNewShipper, CreateNewShipper.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property ShipperProperty() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper)
                Get
                    Return CType(MyBase.GetItem(CreateNewShipper.DetailsClass.PropertySetProperties.ShipperProperty), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CreateNewShipper, CreateNewShipper.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CreateNewShipper, CreateNewShipper.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly ShipperProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Entry("ShipperProperty", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CreateNewShipper.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Data)(AddressOf _ShipperProperty_Stub), AddressOf _ShipperProperty_Validate, AddressOf _ShipperProperty_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _ShipperProperty_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CreateNewShipper.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewShipper, CreateNewShipper.DetailsClass, Global.LightSwitchApplication.Shipper).Data), ByVal details As CreateNewShipper.DetailsClass, ByVal state As Object)
                callback(details, details._ShipperProperty, state)
            End Sub
            
            Private Shared Sub _ShipperProperty_Validate(ByVal screen As CreateNewShipper, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _ShipperProperty_OnValueChanged(ByVal screen As CreateNewShipper)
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

    #End Region

End Class

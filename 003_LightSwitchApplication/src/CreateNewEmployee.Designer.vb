Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.RuntimeServer.ModelSerialization

Partial Public Class CreateNewEmployee
    Inherits Global.Microsoft.LightSwitch.Framework.Client.ScreenObject(Of CreateNewEmployee, CreateNewEmployee.DetailsClass)

    #Region "Created methods"

    ''' <summary>
    ''' Creates a new instance of the <see cref="CreateNewEmployee"/> screen.
    ''' </summary>
    Public Shared Function CreateInstance() As CreateNewEmployee
        Return New CreateNewEmployee()
    End Function

    #End Region

    #Region "Designer generated code"

    '''<summary>
    '''The default constructor for CreateNewEmployee
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub New()
        MyBase.New("LightSwitchApplication:CreateNewEmployee")
        Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass).Initialize(Me)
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
    Public Property EmployeeProperty() As Global.LightSwitchApplication.Employee
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass).GetValue(Of Global.LightSwitchApplication.Employee)(Me, CreateNewEmployee.DetailsClass.PropertySetProperties.EmployeeProperty)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass).SetValue(Of Global.LightSwitchApplication.Employee)(Me, CreateNewEmployee.DetailsClass.PropertySetProperties.EmployeeProperty, value)
        End Set
    End Property
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewEmployee_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
    End Sub
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Private Sub CreateNewEmployee_Saved()
    End Sub
    
    '''<summary>
    '''The Details class for CreateNewEmployee
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, CreateNewEmployee.DetailsClass.PropertySet, CreateNewEmployee.DetailsClass.CommandSet, CreateNewEmployee.DetailsClass.MethodSet)
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __CreateNewEmployeeEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass).Entry
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _EmployeeProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Data
        
        Shared Sub New()
            __CreateNewEmployeeEntry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenDetails(Of CreateNewEmployee, CreateNewEmployee.DetailsClass).Entry(AddressOf __CreateNewEmployee_InvokeInitializeDataWorkspace, AddressOf __CreateNewEmployee_InvokeSavingEvent, AddressOf __CreateNewEmployee_InvokeSavedEvent, AddressOf __CreateNewEmployee_InvokeClosingEvent, AddressOf __CreateNewEmployee_InvokeCreated, AddressOf __CreateNewEmployee_InvokeActivated, AddressOf __CreateNewEmployee_InvokeSaveErrorEvent)
            Dim initEntry As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Entry = CreateNewEmployee.DetailsClass.PropertySetProperties.EmployeeProperty
        End Sub
        
        Private Shared Sub __CreateNewEmployee_InvokeInitializeDataWorkspace(ByVal screen As CreateNewEmployee, ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
            screen.CreateNewEmployee_InitializeDataWorkspace(saveChangesTo)
        End Sub
        
        Private Shared Function __CreateNewEmployee_InvokeSavingEvent(ByVal screen As CreateNewEmployee) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewEmployee_InvokeSavedEvent(ByVal screen As CreateNewEmployee)
            screen.CreateNewEmployee_Saved()
        End Sub
        
        Private Shared Function __CreateNewEmployee_InvokeClosingEvent(ByVal screen As CreateNewEmployee) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Private Shared Sub __CreateNewEmployee_InvokeCreated(ByVal screen As CreateNewEmployee)
        End Sub
        
        Private Shared Sub __CreateNewEmployee_InvokeActivated(ByVal screen As CreateNewEmployee)
        End Sub
        
        Private Shared Function __CreateNewEmployee_InvokeSaveErrorEvent(ByVal screen As CreateNewEmployee, ByVal ex As Global.System.Exception) As Boolean
            Dim handled As Boolean = False
            Return handled
        End Function
        
        Public Sub New()
        End Sub
        
        Public Shadows ReadOnly Property Properties() As CreateNewEmployee.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        Public Shadows ReadOnly Property Commands() As CreateNewEmployee.DetailsClass.CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As CreateNewEmployee.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenPropertySet(Of CreateNewEmployee, CreateNewEmployee.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Public ReadOnly Property EmployeeProperty() As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee)
                Get
                    Return CType(MyBase.GetItem(CreateNewEmployee.DetailsClass.PropertySetProperties.EmployeeProperty), Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee))
                End Get
            End Property
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class CommandSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenCommandSet(Of CreateNewEmployee, CreateNewEmployee.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenMethodSet(Of CreateNewEmployee, CreateNewEmployee.DetailsClass)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
        End Class
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend NotInheritable Class PropertySetProperties
            
            Public Shared ReadOnly EmployeeProperty As Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Entry("EmployeeProperty", False, New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of CreateNewEmployee.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Data)(AddressOf _EmployeeProperty_Stub), AddressOf _EmployeeProperty_Validate, AddressOf _EmployeeProperty_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub
            
            Private Shared Sub _EmployeeProperty_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of CreateNewEmployee.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.Client.ScreenLocalProperty(Of CreateNewEmployee, CreateNewEmployee.DetailsClass, Global.LightSwitchApplication.Employee).Data), ByVal details As CreateNewEmployee.DetailsClass, ByVal state As Object)
                callback(details, details._EmployeeProperty, state)
            End Sub
            
            Private Shared Sub _EmployeeProperty_Validate(ByVal screen As CreateNewEmployee, ByVal results As Global.Microsoft.LightSwitch.Framework.Client.ScreenValidationResultsBuilder)
            End Sub
            
            Private Shared Sub _EmployeeProperty_OnValueChanged(ByVal screen As CreateNewEmployee)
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

''' <summary>
''' The server-side application. The server application factory creates it from the model and
''' the logic dispatcher; the data services reach it through Application.Current. It has no
''' screens and no commands, so it carries no DetailsClass of its own: only the shared current
''' instance and the signed-in user.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
<Global.System.Diagnostics.DebuggerNonUserCode()> _
Partial Public NotInheritable Class Application
    Inherits Global.Microsoft.LightSwitch.Framework.Server.ServerApplication(Of Global.LightSwitchApplication.Application, Global.LightSwitchApplication.DataWorkspace)

    ''' <summary>
    ''' The argument order is the one the server application factory uses: the application
    ''' definition first, then the dispatcher that runs the server logic.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal applicationDefinition As Global.Microsoft.LightSwitch.Model.IApplicationDefinition, ByVal logicDispatcher As Global.Microsoft.LightSwitch.Threading.IDispatcher)
        MyBase.New(applicationDefinition, logicDispatcher)
    End Sub

    ''' <summary>
    ''' Gets the single server application object. It is kept by the server base class for this
    ''' closed generic type, so it is never the client application, even when both run in one
    ''' process.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Shared Shadows ReadOnly Property Current() As Global.LightSwitchApplication.Application
        Get
            Return CType(Global.Microsoft.LightSwitch.Framework.Server.ServerApplication(Of Global.LightSwitchApplication.Application, Global.LightSwitchApplication.DataWorkspace).Current, Global.LightSwitchApplication.Application)
        End Get
    End Property

    ''' <summary>
    ''' Gets the user the current request runs for: HasPermission is what the data services call
    ''' on it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Shadows ReadOnly Property User() As Global.Microsoft.LightSwitch.Security.IUser
        Get
            Return MyBase.User
        End Get
    End Property

End Class

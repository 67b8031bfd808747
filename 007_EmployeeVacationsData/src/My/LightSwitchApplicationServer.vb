' Provides the server-side entry points that the LightSwitch runtime finds through MEF exports.
' One factory builds the server application from its application definition and logic dispatcher.
' The other answers module requests with the current Application rather than building a module of
' its own. Both are exported with a shared creation policy, so the composition container keeps a
' single instance of each.
Option Strict On
Option Explicit On
Option Infer On

Namespace My
    Partial Friend Class MyApplication
    End Class
End Namespace

Namespace LightSwitchApplication.Implementation
    #Region "ApplicationFactory class"

    ''' <summary>
    ''' Class with factory method to create the server application.
    ''' </summary>
    <Global.System.ComponentModel.Composition.Export(GetType(Global.Microsoft.LightSwitch.ServerGenerated.IServerApplicationFactory)), _
     Global.System.ComponentModel.Composition.PartCreationPolicy(Global.System.ComponentModel.Composition.CreationPolicy.Shared), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class ApplicationFactory
        Inherits Global.Microsoft.LightSwitch.ServerGenerated.Implementation.ServerApplicationFactory

        ''' <summary>
        ''' Both arguments go unchanged to the Application constructor, and the factory adds no
        ''' state of its own.
        ''' </summary>
        Protected Overrides Function CreateApplication(applicationDefinition As Global.Microsoft.LightSwitch.Model.IApplicationDefinition, logicDispatcher As Global.Microsoft.LightSwitch.Threading.IDispatcher) As Global.Microsoft.LightSwitch.Server.IServerApplication

            ' A new Application is built on every call, and the factory keeps no reference to it
            ' afterwards.
            Return New Application(applicationDefinition, logicDispatcher)
        End Function
    End Class

    #End Region
End Namespace

Namespace LightSwitchApplication.Implementation
    #Region "ModuleFactory class"

    ''' <summary>
    ''' Class with factory method to create the Application module that provides APIs to interact with the entities exposed by this application.
    ''' </summary>
    <Global.Microsoft.LightSwitch.Framework.Base.ModuleFactoryAttribute("LightSwitchApplication"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.ComponentModel.Composition.PartCreationPolicy(Global.System.ComponentModel.Composition.CreationPolicy.Shared), _
     Global.System.ComponentModel.Composition.Export(GetType(Global.Microsoft.LightSwitch.IModuleFactory))> _
    Public NotInheritable Class ModuleFactory
        Inherits Global.Microsoft.LightSwitch.Framework.Base.ModuleFactory

        ''' <summary>
        ''' The moduleDefinition argument is never read, so every module request gets the same
        ''' object, whatever definition is passed.
        ''' </summary>
        Public Overrides Function GetModule(moduleDefinition As Global.Microsoft.LightSwitch.Model.IModuleDefinition) As Global.Microsoft.LightSwitch.IModule
            ' Application.Current is returned as it stands at call time, with no check here for
            ' whether an application has been set.
            Return Application.Current
        End Function
    End Class

    #End Region
End Namespace

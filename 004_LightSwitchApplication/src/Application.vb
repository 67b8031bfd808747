''' <summary>
''' Returns the running application typed against this project's DataWorkspace, or Nothing through
''' TryCast when the provider's current object is not an application of that type.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
Friend Module Application

    ''' <summary>
    ''' Returns the current application object.
    ''' </summary>
    Public ReadOnly Property Current() As Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            Return TryCast(Global.Microsoft.LightSwitch.Framework.Base.ApplicationProvider.Current, Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace))
        End Get
    End Property

End Module

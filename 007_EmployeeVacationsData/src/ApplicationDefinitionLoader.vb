' Exported through MEF as the loader service, it returns the application definition file as a
' one-stream list.
Imports System.IO
Imports System.ComponentModel.Composition
Imports Microsoft.LightSwitch.Model

<Export(GetType(IApplicationDefinitionLoaderService))> _
Public Class ApplicationDefinitionLoader
    Implements IApplicationDefinitionLoaderService

    Private Const AppDefinition As String = "bin\ApplicationDefinition.lsml"

    Public Function LoadModelFragments() As System.Collections.Generic.IEnumerable(Of System.IO.Stream) Implements IApplicationDefinitionLoaderService.LoadModelFragments
        Dim s As New List(Of Stream)
        ' The path is resolved against the app base directory, not the working directory, and a
        ' missing file throws here.
        s.Add(File.OpenRead(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppDefinition)))
        Return s
    End Function
End Class

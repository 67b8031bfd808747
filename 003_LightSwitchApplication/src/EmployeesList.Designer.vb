Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.RuntimeServer.ModelSerialization

Partial Public Class EmployeesList

    #Region "Created methods"

    ''' <summary>
    ''' Creates a new instance of the <see cref="EmployeesList"/> screen.
    ''' </summary>
    Public Shared Function CreateInstance() As EmployeesList
        Return New EmployeesList()
    End Function

    #End Region

    #Region "Designer generated code"

    #End Region

End Class

Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation
Imports Microsoft.LightSwitch.RuntimeServer.ModelSerialization

Partial Public Class SearchOrdersFromTheUSA

    #Region "Created methods"

    ''' <summary>
    ''' Creates a new instance of the <see cref="SearchOrdersFromTheUSA"/> screen.
    ''' </summary>
    Public Shared Function CreateInstance() As SearchOrdersFromTheUSA
        Return New SearchOrdersFromTheUSA()
    End Function

    #End Region

    #Region "Designer generated code"

    #End Region

End Class

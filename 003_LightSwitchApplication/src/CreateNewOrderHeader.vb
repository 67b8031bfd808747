''' <summary>
''' Starts the screen with a new OrderHeader, and once it is saved, closes the screen and opens that
''' order in its default screen.
''' </summary>
Public Class CreateNewOrderHeader

    Private Sub CreateNewOrderHeader_InitializeDataWorkspace(ByVal saveChangesTo As List(Of Global.Microsoft.LightSwitch.IDataService))
        Me.OrderProperty = New OrderHeader
    End Sub

    Private Sub CreateNewOrderHeader_Saved()
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.OrderProperty)
    End Sub
End Class

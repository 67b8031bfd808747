''' <summary>
''' Begins the screen with a fresh Customer, then after a save closes it without a prompt and opens
''' that Customer's default screen.
''' </summary>
Public Class CreateNewCustomer

    Private Sub CreateNewCustomer_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        Me.CustomerProperty = New Customer()
    End Sub

    Private Sub CreateNewCustomer_Saved()
        ' False closes without prompting to save.
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.CustomerProperty)
    End Sub

End Class

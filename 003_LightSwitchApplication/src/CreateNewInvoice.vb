''' <summary>
''' Gives the screen a new Invoice at start; once saved, the screen closes without prompting and the
''' Invoice opens in its default screen.
''' </summary>
Public Class CreateNewInvoice

    Private Sub CreateNewInvoice_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        Me.InvoiceProperty = New Invoice()
    End Sub

    Private Sub CreateNewInvoice_Saved()
        ' False closes without prompting to save.
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.InvoiceProperty)
    End Sub

End Class

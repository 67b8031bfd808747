Public Class CreateNewShipper

    Private Sub CreateNewShipper_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        ' Shippers live in InvoiceManagementEcosystemData, so the screen saves that data source.
        saveChangesTo.Add(Me.DataWorkspace.InvoiceManagementEcosystemData)
        Me.ShipperProperty = New Shipper()
    End Sub

    Private Sub CreateNewShipper_Saved()
        ' False closes without prompting to save.
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.ShipperProperty)
    End Sub

End Class

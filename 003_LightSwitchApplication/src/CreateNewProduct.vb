''' <summary>
''' Starts with a new Product; after a save the screen closes unprompted and the same Product is
''' shown on its default screen.
''' </summary>
Public Class CreateNewProduct

    Private Sub CreateNewProduct_InitializeDataWorkspace(ByVal saveChangesTo As Global.System.Collections.Generic.List(Of Global.Microsoft.LightSwitch.IDataService))
        Me.ProductProperty = New Product()
    End Sub

    Private Sub CreateNewProduct_Saved()
        ' False closes without prompting to save.
        Me.Close(False)
        Me.Application.ShowDefaultScreen(Me.ProductProperty)
    End Sub

End Class

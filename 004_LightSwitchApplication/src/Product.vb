' Flags a product whose name matches another stored product by adding a property error during
' validation.
Imports Microsoft.LightSwitch

Partial Public Class Product

    Private Sub ProductName_Validate(results As EntityValidationResultsBuilder)
        Dim thisProduct As Product
        For Each thisProduct In Me.DataWorkspace.ApplicationData.Products
            ' The reference check skips the product being validated, and each other match adds its
            ' own error.
            If thisProduct IsNot Me AndAlso thisProduct.ProductName = Me.ProductName Then
                results.AddPropertyError(thisProduct.ProductName & " seems to be a duplicated name")
            End If
        Next
    End Sub

End Class

' Adds per-property validation rules to the order header entity: the required and shipped dates
' are checked against the order date, shipping after the required date only warns, and freight
' must exceed 50.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Base

Public Partial Class OrderHeader

    Private Sub RequiredDate_Validate(ByVal results As EntityValidationResultsBuilder)
        If (Me.RequiredDate < Me.OrderDate) Then
            results.AddPropertyError("Required date cannot be minor than the order date")
        End If
    End Sub

    Private Sub ShippedDate_Validate(ByVal results As EntityValidationResultsBuilder)
        If Me.ShippedDate < Me.OrderDate Then
            results.AddPropertyError("Shipped date cannot be minor than the order date")
        End If

        ' Reported as a warning rather than an error, unlike the checks above.
        If Me.ShippedDate > Me.RequiredDate Then
            results.AddPropertyResult("Date of shipment should not be later than required date. Please fix if incorrect or make your excuses to the customer", ValidationSeverity.Warning)
        End If
    End Sub

    Private Sub Freight_Validate(ByVal results As EntityValidationResultsBuilder)
        ' A freight of exactly 50 also fails; 50.01 passes.
        If Me.Freight <= 50 Then
            results.AddPropertyError("Freight cost is too low. Please fix")
        End If
    End Sub

End Class

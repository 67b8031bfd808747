' Validation handlers for Customer properties, each following the PropertyName_Validate pattern.
' Every handler skips a Nothing value, tests the current property text, and reports into the
' supplied results builder, with no state shared between handlers.
Imports System.Text.RegularExpressions

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

Public Partial Class Customer

    Private Sub WebSite_Validate(ByVal results As EntityValidationResultsBuilder)
        If WebSite IsNot Nothing Then
            If Not WebSite.IsValidUri() Then
                ' Added only when a web address is present and IsValidUri returns False; an empty
                ' field raises no error.
                results.AddPropertyError("You entered an invalid Web address. Please fix!")
            End If
        End If
    End Sub


    Private Sub ContactName_Validate(results As EntityValidationResultsBuilder)
        ' Match something that does NOT contain a digit
        If Me.ContactName IsNot Nothing AndAlso Not Regex.IsMatch(Me.ContactName, "^\D*[a-zA-Z]+$") Then
            ' The pattern also requires the text to end in one or more ASCII letters, so "Smith."
            ' fails, "R2" fails and "Lee" passes.
            results.AddPropertyError("Contact Name has invalid characters.")
        End If
    End Sub

    Private Sub Country_Validate(results As EntityValidationResultsBuilder)
        ' Match something that does NOT contain a digit
        If Me.Country IsNot Nothing AndAlso Not Regex.IsMatch(Me.Country, "^\D*[a-zA-Z]+$") Then
            results.AddPropertyError("Country has invalid characters.")
        End If
    End Sub


    Private Sub ContactTitle_Validate(results As EntityValidationResultsBuilder)
        ' Match something that does NOT contain a digit
        If Me.ContactTitle IsNot Nothing AndAlso Not Regex.IsMatch(Me.ContactTitle, "^\D*[a-zA-Z]+$") Then
            results.AddPropertyError("Contact title has invalid characters.")
        End If
    End Sub


    Private Sub City_Validate(ByVal results As EntityValidationResultsBuilder)
        If Me.City IsNot Nothing Then
            If Me.City.Length <= 3 Then
                ' Informational severity, unlike the errors above. Because the test is <= 3, a
                ' three-letter city such as "Rom" also triggers it.
                results.AddPropertyResult("City is shorter than 3 characters. Is this correct?", ValidationSeverity.Informational)
            End If
        End If
    End Sub


End Class

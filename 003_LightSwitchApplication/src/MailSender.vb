' Builds an Outlook mail to a customer that lists their orders with a shipped date later than
' today, then opens it on screen rather than sending it. The message is made only where COM
' automation is available; anywhere else the method throws.
Imports System.Text
Imports Microsoft.LightSwitch.Framework

Public Class MailSender
    Public Shared Sub SendMail(ByVal customer As Customer, ByVal orders As EntityCollection(Of OrderHeader))

        ' COM automation exists only in desktop clients, so the else branch handles every other
        ' client.
        If Runtime.InteropServices.Automation.AutomationFactory.IsAvailable Then
            ' Outlook is reached late-bound, so members such as To, Subject and Body are resolved
            ' only at run time.
            Dim application = Runtime.InteropServices.Automation.AutomationFactory.CreateObject("Outlook.Application")
            Dim mail = application.CreateItem(0)

            mail.To = customer.EmailAddress
            mail.Subject = "Your orders"

            Dim sb As New StringBuilder
            With sb
                .AppendLine("Dear " + customer.ContactName)
                .AppendLine("Following is the list of Your orders that we are going to ship soon:")

                ' The orders passed in, or the customer's own orders when none are given.
                ' The comparison is strictly later than today, so orders shipping today are left
                ' out.
                Dim result = From ord In If(orders, customer.OrderHeader)
                            Where ord.ShippedDate > Date.Today
                            Select ord
                For Each ord In result
                    ' Each order becomes one line with its Id and its order date in the current
                    ' culture's short date format.
                    .AppendLine(String.Format("Order Id: {0}, Order Date: {1}", ord.Id, ord.OrderDate.ToShortDateString()))
                Next

                .AppendLine()
                .AppendLine("Sincerely")
            End With

            mail.Body = sb.ToString()

            ' Display only shows the message, so the user still reviews and sends it.
            mail.Display()
        Else
            Throw New InvalidOperationException("This feature is available only in desktop client applications")
        End If

    End Sub
End Class

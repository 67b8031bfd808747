Imports System.Runtime.InteropServices.Automation
Imports LightSwitchApplication
Imports Xunit

<Collection("Client")>
Public Class MailSenderTests
    <Fact>
    Public Sub DraftListsTheOrdersShippingAfterToday()
        ' Nothing here is saved, so SendMail works on the unsaved orders of this workspace.
        Reset("tester")
        Dim data = New DataWorkspace().ApplicationData
        Dim customer = data.Customers.AddNew()
        customer.ContactName = "Maria Anders"
        customer.EmailAddress = "maria@alfreds.example.com"
        ' The orders ship yesterday, today and in two days. Only the last one is strictly after
        ' today, so exactly one order belongs in the draft.
        For Each shipped In {Date.Today.AddDays(-1), Date.Today, Date.Today.AddDays(2)}
            Dim order = data.OrderHeaders.AddNew()
            order.Customer = customer
            order.OrderDate = shipped.AddDays(-10)
            order.ShippedDate = shipped
        Next

        MailSender.SendMail(customer, customer.OrderHeader)

        ' The assertions read back the most recently displayed Outlook mail item.
        Dim draft = Outlook.MailItem.LastDisplayed
        Assert.Equal("maria@alfreds.example.com", draft.To)
        Assert.Equal("Your orders", draft.Subject)
        Dim later = customer.OrderHeader.Single(Function(o) o.ShippedDate > Date.Today)
        Assert.Contains("Dear Maria Anders", draft.Body)
        ' The body is split on line feeds. Exactly one line may start with "Order Id:", which
        ' shows that today's order is left out along with yesterday's.
        Assert.Equal(1, draft.Body.Split({vbLf}, StringSplitOptions.None).Count(Function(l) l.StartsWith("Order Id:")))
        Assert.Contains(String.Format("Order Id: {0}, Order Date: {1}", later.Id, later.OrderDate.ToShortDateString()), draft.Body)
    End Sub

    <Fact>
    Public Sub WithoutAutomationTheCallIsRefused()
        Reset("tester")
        Dim customer = New DataWorkspace().ApplicationData.Customers.AddNew()
        ' The Using block limits the missing automation to the call inside it.
        Using AutomationFactory.MakeUnavailable()
            Dim refused = Assert.Throws(Of InvalidOperationException)(Sub() MailSender.SendMail(customer, customer.OrderHeader))
            Assert.Equal("This feature is available only in desktop client applications", refused.Message)
        End Using
    End Sub
End Class

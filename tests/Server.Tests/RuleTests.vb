Imports System.ServiceModel.DomainServices.Server
Imports ApplicationData.Implementation
Imports LightSwitchApplication.Implementation
Imports Xunit

' Saves stopped by the server's Products_Validate (005) and by the entity rules (004).
<Collection("Server")>
Public Class RuleTests
    <Fact>
    Public Sub DuplicateProductNameIsRefusedWithTheServersMessage()
        Reset("tester")
        AddProduct("Chai")
        ' The duplicate check ignores case: "CHAI" is refused against "Chai", the message quotes
        ' the new spelling, and Refusal returns the ValidationException's messages.
        Assert.Equal({"CHAI is a duplicate product name"}, Refusal(Sub() AddProduct("CHAI")))
        Assert.Single(New ApplicationDataDomainService().Products_All(""))
    End Sub

    <Fact>
    Public Sub EntityRuleErrorsStopTheSave()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        ' Copy gives a detached entity the way the client sends it, and a second Copy supplies the
        ' original values for the update.
        Dim renamed = Copy(customer)
        renamed.ContactName = "Maria 2"
        Assert.Contains("Contact Name has invalid characters.", Refusal(Sub() Submit(New ApplicationDataDomainService(), DomainOperation.Update, renamed, Copy(customer))))
        ' A required date one day before the order date is refused.
        Assert.Contains("Required date cannot be minor than the order date",
                        Refusal(Sub() Added(New OrderHeader With {.Order_Customer = customer.Id, .OrderDate = #6/2/2010#, .RequiredDate = #6/1/2010#})))
        ' A freight of 50 is refused, while other tests store orders with 60.
        Assert.Contains("Freight cost is too low. Please fix", Refusal(Sub() AddOrder(customer, 50D)))
        AddProduct("Chai")
        ' An exact-case repeat of a name gets the entity rule's message instead.
        Assert.Contains("Chai seems to be a duplicated name", Refusal(Sub() AddProduct("Chai")))
        Dim order = AddOrder(customer)
        Dim invoice = NewInvoice(order)
        ' A due date one day before the invoice date, which NewInvoice sets to the order date.
        invoice.InvoiceDueDate = order.OrderDate.AddDays(-1)
        Assert.Contains("Invoice Due Date is minor than Invoice Date", Refusal(Sub() Added(invoice)))

        ' Every refused submit must leave the data unchanged: the old contact name, only the valid
        ' order, one product and no invoice.
        Dim service As New ApplicationDataDomainService()
        Assert.Equal("Maria Anders", service.Customers_Single("", customer.Id).Single().ContactName)
        Assert.Equal({order.Id}, service.OrderHeaders_All("").Select(Function(o) o.Id))
        Assert.Single(service.Products_All(""))
        Assert.Empty(service.Invoices_All(""))
    End Sub

    <Fact>
    Public Sub WarningsAndNoticesDoNotStopTheSave()
        Reset("tester")
        ' A customer city of "Rom", a shipped date and the short invoice details below are
        ' expected not to block the insert.
        Dim order = AddOrder(AddCustomer("Alfreds", city:="Rom"), shipped:=#8/1/2010#)
        Dim invoice = NewInvoice(order)
        invoice.InvoiceDetails = "Short"
        Added(invoice)
        ' The invoice is looked up by the order's Id because the two share a key.
        Assert.Single(New ApplicationDataDomainService().Invoices_Single("", order.Id))
    End Sub
End Class

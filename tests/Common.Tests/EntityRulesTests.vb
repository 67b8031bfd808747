Imports LightSwitchApplication
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Runtime
Imports Xunit

''' <summary>
''' This class has no Collection attribute and runs against InMemoryStore instead of the server, so
''' only the entity rules are exercised.
''' </summary>
Public Class EntityRulesTests
    Private ReadOnly Data As ApplicationData

    ''' <summary>
    ''' xUnit builds a new instance for each test. Composing from the assembly that exports
    ''' InMemoryFactory gives each test's workspace its own in-memory store.
    ''' </summary>
    Public Sub New()
        Host.ClientContainer = Host.Compose(GetType(InMemoryFactory).Assembly)
        Data = New DataWorkspace().ApplicationData
    End Sub

    ''' <summary>
    ''' Results gives each validation result for one property as "Severity: Message", so a single
    ''' array comparison checks both the severity and the text.
    ''' </summary>
    Private Shared Function Results(entity As IEntityObject, propertyName As String) As String()
        Return entity.Details.ValidationResults.Where(Function(r) r.PropertyName = propertyName).Select(Function(r) r.Severity.ToString() & ": " & r.Message).ToArray()
    End Function

    ''' <summary>
    ''' Every value here passes every rule, as the first assertion of CustomerRules checks.
    ''' </summary>
    Private Function NewCustomer() As Customer
        Dim c = Data.Customers.AddNew()
        c.CompanyName = "Alfreds Futterkiste"
        c.ContactName = "Maria Anders"
        c.ContactTitle = "Sales Representative"
        c.Country = "Germany"
        c.City = "Berlin"
        c.WebSite = "http://alfreds.example.com/"
        Return c
    End Function

    Private Function NewOrder() As OrderHeader
        Dim o = Data.OrderHeaders.AddNew()
        o.Customer = NewCustomer()
        o.OrderDate = #1/10/2024#
        o.RequiredDate = #1/20/2024#
        o.ShippedDate = #1/15/2024#
        o.Freight = 60
        Return o
    End Function

    <Fact>
    Public Sub CustomerRules()
        Dim c = NewCustomer()
        Assert.Empty(c.Details.ValidationResults)

        ' Each assignment breaks one rule: an address without a scheme, digits in the contact
        ' name, country and title, and a short city, which gives only an Informational result.
        c.WebSite = "alfreds/orders"
        c.ContactName = "Maria 2"
        c.Country = "Germany1"
        c.ContactTitle = "Rep 7"
        c.City = "Ulm"
        Assert.Equal({"Error: You entered an invalid Web address. Please fix!"}, Results(c, "WebSite"))
        Assert.Equal({"Error: Contact Name has invalid characters."}, Results(c, "ContactName"))
        Assert.Equal({"Error: Country has invalid characters."}, Results(c, "Country"))
        Assert.Equal({"Error: Contact title has invalid characters."}, Results(c, "ContactTitle"))
        Assert.Equal({"Informational: City is shorter than 3 characters. Is this correct?"}, Results(c, "City"))
    End Sub

    <Fact>
    Public Sub OrderHeaderRules()
        Dim o = NewOrder()
        Assert.Empty(o.Details.ValidationResults)

        ' With the order date of 1/10, a required date of 1/5 is an error. A shipped date of 1/8
        ' is both before the order date (an error) and after the required date (a warning). A
        ' freight of 50 is too low where 60 passes.
        o.RequiredDate = #1/5/2024#
        o.ShippedDate = #1/8/2024#
        o.Freight = 50
        Assert.Equal({"Error: Required date cannot be minor than the order date"}, Results(o, "RequiredDate"))
        Assert.Equal({"Error: Shipped date cannot be minor than the order date",
                      "Warning: Date of shipment should not be later than required date. Please fix if incorrect or make your excuses to the customer"}, Results(o, "ShippedDate"))
        Assert.Equal({"Error: Freight cost is too low. Please fix"}, Results(o, "Freight"))
    End Sub

    <Fact>
    Public Sub InvoiceAmountsAndRules()
        Dim order = NewOrder()
        ' The lines are 100 with discount 10 and 50 with discount 0, one unit each. The first
        ' counts 90 and the second 50, so the Amount is 140.
        For Each line In {(100D, 10D), (50D, 0D)}
            Dim d = Data.OrderDetails.AddNew()
            d.OrderHeader = order
            d.UnitPrice = line.Item1
            d.Discount = line.Item2
            d.Quantity = 1
        Next
        Dim i = Data.Invoices.AddNew()
        i.InvoiceDate = #2/1/2024#
        i.InvoiceDueDate = #3/1/2024#
        i.InvoiceDetails = "Two lines of the January order"
        ' The Amount is 0 while the invoice has no order. Linking the order brings in its lines.
        Assert.Equal(0D, i.Amount)
        i.OrderHeader = order
        Assert.Equal(140D, i.TotalAmount)
        ' TotalAmount adds the Taxes to the Amount: 140 + 14 = 154, while the Amount stays 140.
        i.Taxes = 14
        Assert.Equal(140D, i.Amount)
        Assert.Equal(154D, i.TotalAmount)
        Assert.Empty(i.Details.ValidationResults)

        ' A due date of 1/31 before the invoice date of 2/1 is an error. "Short" only gives a
        ' warning.
        i.InvoiceDueDate = #1/31/2024#
        i.InvoiceDetails = "Short"
        Assert.Equal({"Error: Invoice Due Date is minor than Invoice Date"}, Results(i, "InvoiceDueDate"))
        Assert.Equal({"Warning: You should write a more detailed description"}, Results(i, "InvoiceDetails"))
    End Sub

    <Fact>
    Public Sub ProductNameMustBeUnique()
        ' Neither product is saved. The duplicate check still sees the other new product, because
        ' every created row already sits in the store.
        Dim first = Data.Products.AddNew()
        first.ProductName = "Chai"
        Dim second = Data.Products.AddNew()
        second.ProductName = "Chang"
        Assert.Empty(second.Details.ValidationResults)

        second.ProductName = "Chai"
        Assert.Equal({"Error: Chai seems to be a duplicated name"}, Results(second, "ProductName"))
    End Sub

    <Fact>
    Public Sub ErrorsStopASaveWarningsDoNot()
        Dim c = NewCustomer()
        ' The short city gives only an Informational result, so the save goes through and the
        ' customer becomes Unchanged.
        c.City = "Ulm"
        Data.SaveChanges()
        Assert.Equal(EntityState.Unchanged, c.Details.EntityState)

        c.WebSite = "not an address"
        ' An Error stops the save with its message, and the customer stays Modified.
        Dim refused = Assert.Throws(Of ValidationException)(Sub() Data.SaveChanges())
        Assert.Equal("You entered an invalid Web address. Please fix!", refused.Message)
        Assert.Equal(EntityState.Modified, c.Details.EntityState)
    End Sub
End Class

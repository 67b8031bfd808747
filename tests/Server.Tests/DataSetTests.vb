Imports ApplicationData.Implementation
Imports InvoiceManagementEcosystemData.Implementation
Imports LightSwitchApplication.Implementation
Imports NorthwindData.Implementation
Imports Xunit

' Each entity set, through its domain service as the client calls it: insert, read back by key
' and by _All, update with the original, delete.
<Collection("Server")>
Public Class DataSetTests
    ''' <summary>
    ''' Each test starts with Reset, which truncates the tables of all three test databases and
    ''' signs "tester" in with every permission because none are passed.
    ''' </summary>
    <Fact>
    Public Sub Customers()
        Reset("tester")
        ' RoundTrip takes the new entity, its key, the by-key and _All queries, a change, and the
        ' value to compare; the change must alter that value (Berlin to Hamburg here) or
        ' RoundTrip's NotEqual check fails.
        RoundTrip(Of ApplicationDataDomainService, Customer)(
            New Customer With {.CompanyName = "Alfreds", .ContactName = "Maria Anders", .Country = "Germany", .City = "Berlin"},
            Function(c) c.Id, Function(s, id) s.Customers_Single("", id), Function(s) s.Customers_All(""),
            Sub(c) c.City = "Hamburg", Function(c) c.City)
    End Sub

    <Fact>
    Public Sub Products()
        Reset("tester")
        RoundTrip(Of ApplicationDataDomainService, Product)(
            New Product With {.ProductName = "Chai", .UnitsInStock = 39, .Category = 1},
            Function(p) p.Id, Function(s, id) s.Products_Single("", id), Function(s) s.Products_All(""),
            Sub(p) p.UnitsInStock = 12, Function(p) p.UnitsInStock)
    End Sub

    <Fact>
    Public Sub OrderHeaders()
        Reset("tester")
        ' An order header needs a stored customer, and the customer's Id is filled in by the
        ' insert and then used as the foreign key.
        Dim customer = AddCustomer("Alfreds")
        RoundTrip(Of ApplicationDataDomainService, OrderHeader)(
            New OrderHeader With {.Order_Customer = customer.Id, .OrderDate = #6/1/2010#, .RequiredDate = #6/20/2010#, .Freight = 60D, .ShipCity = "Berlin"},
            Function(o) o.Id, Function(s, id) s.OrderHeaders_Single("", id), Function(s) s.OrderHeaders_All(""),
            Sub(o) o.Freight = 75.5D, Function(o) o.Freight)
    End Sub

    <Fact>
    Public Sub OrderDetails()
        Reset("tester")
        ' A detail references both an order and a product, so both are inserted before the round
        ' trip.
        Dim order = AddOrder(AddCustomer("Alfreds"))
        Dim product = AddProduct("Chai")
        RoundTrip(Of ApplicationDataDomainService, OrderDetail)(
            New OrderDetail With {.Order_OrderDetail = order.Id, .Product_OrderDetail = product.Id, .UnitPrice = 18D, .Quantity = 2, .Discount = 0D},
            Function(d) d.Id, Function(s, id) s.OrderDetails_Single("", id), Function(s) s.OrderDetails_All(""),
            Sub(d) d.Quantity = 5, Function(d) d.Quantity)
    End Sub

    <Fact>
    Public Sub Invoices()
        Reset("tester")
        Dim order = AddOrder(AddCustomer("Alfreds"))
        ' NewInvoice gives the invoice its order header's Id, so the invoice and the order share
        ' one key.
        RoundTrip(Of ApplicationDataDomainService, Invoice)(
            NewInvoice(order),
            Function(i) i.Id, Function(s, id) s.Invoices_Single("", id), Function(s) s.Invoices_All(""),
            Sub(i) i.Taxes = 14D, Function(i) i.Taxes)
        ' Deleting the invoice in RoundTrip must leave the order header with the same key in
        ' place.
        Assert.Single(New ApplicationDataDomainService().OrderHeaders_Single("", order.Id))
    End Sub

    <Fact>
    Public Sub Employees()
        Reset("tester")
        ' Employees belong to the NorthwindData service and are keyed by EmployeeID rather than
        ' Id.
        RoundTrip(Of NorthwindDataDomainService, Employee)(
            New Employee With {.LastName = "Davolio", .FirstName = "Nancy", .City = "Seattle"},
            Function(e) e.EmployeeID, Function(s, id) s.Employees_Single("", id), Function(s) s.Employees_All(""),
            Sub(e) e.City = "Tacoma", Function(e) e.City)
    End Sub

    <Fact>
    Public Sub Shippers()
        Reset("tester")
        ' Shippers belong to the InvoiceManagementEcosystemData service; inside the lambdas, s
        ' names a shipper in some and the service in others.
        RoundTrip(Of InvoiceManagementEcosystemDataDomainService, Shipper)(
            New Shipper With {.CompanyName = "Speedy Express", .PhoneNumber = "(503) 555-9831"},
            Function(s) s.ShipperID, Function(s, id) s.Shippers_Single("", id), Function(s) s.Shippers_All(""),
            Sub(s) s.PhoneNumber = "(503) 555-3199", Function(s) s.PhoneNumber)
    End Sub
End Class

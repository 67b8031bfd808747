Imports ApplicationData.Implementation
Imports LightSwitchApplication.Implementation
Imports Xunit

' The named queries of ApplicationData: each returns what its filter (007) and its PreprocessQuery
' (005) say. A filter that meets a null does not match, as in the database.
<Collection("Server")>
Public Class QueryTests
    ''' <summary>
    ''' Only the 100 freight order is kept: the threshold is inclusive, 99.99 and a null freight
    ''' fall out, and Mexico and a null country fail the country match.
    ''' </summary>
    <Fact>
    Public Sub OrdersFromTheUnitedStatesQuery_UsOrdersWithFreightOf100OrMore()
        Reset("tester")
        Dim us = AddCustomer("Great Lakes", "United States")
        Dim kept = AddOrder(us, 100D)
        AddOrder(us, 99.99D)
        AddOrder(us)
        AddOrder(AddCustomer("Pericles", "Mexico"), 200D)
        AddOrder(AddCustomer("Unknown", country:=Nothing), 200D)
        ' Assert.Equal compares the id sequences in order, so exactly one row may come back.
        Assert.Equal({kept.Id}, New ApplicationDataDomainService().OrdersFromTheUnitedStatesQuery("").Select(Function(o) o.Id))
    End Sub

    <Fact>
    Public Sub ShipCitiesDifferentThanCustomerCity_OrdersShippedElsewhere()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds", city:="Berlin")
        ' An order shipped to the customer's own city is dropped, and so is one with a null ship
        ' city, because comparing with null does not match.
        AddOrder(customer, shipCity:="Berlin")
        AddOrder(customer, shipCity:=Nothing)
        Dim kept = AddOrder(customer, shipCity:="Hamburg")
        Assert.Equal({kept.Id}, New ApplicationDataDomainService().ShipCitiesDifferentThanCustomerCity("").Select(Function(o) o.Id))
    End Sub

    <Fact>
    Public Sub DiscountedOrderDetails_DiscountedLinesUnder100OrderedFromJan11ToNov30Of2010()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        Dim product = AddProduct("Chai")
        ' The January 11 order is the first day inside the range, while the January 10 order below
        ' falls just outside it.
        Dim first = AddOrder(customer, orderDate:=#1/11/2010#)
        ' Kept because the price of 99.99 is under 100 and the discount is above zero; the
        ' zero-discount line and the 100 price line are dropped.
        Dim kept = AddDetail(first, product, 99.99D, 5D)
        AddDetail(first, product, 99.99D, 0D)
        AddDetail(first, product, 100D, 5D)
        AddDetail(AddOrder(customer, orderDate:=#1/10/2010#), product, 50D, 5D)
        ' Noon on November 30 is excluded, but midnight on November 30 is kept, so the upper bound
        ' is the start of that day.
        AddDetail(AddOrder(customer, orderDate:=#11/30/2010 12:00:00 PM#), product, 50D, 5D)
        Dim last = AddDetail(AddOrder(customer, orderDate:=#11/30/2010#), product, 50D, 5D)
        Assert.Equal({kept.Id, last.Id}, New ApplicationDataDomainService().DiscountedOrderDetails("").Select(Function(d) d.Id))
    End Sub

    <Fact>
    Public Sub OrdersByCustomerIdQuery_TheCustomersOrdersOfCategory3ByShippedDate()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        ' Only category 3 lines count: the order whose only line is Tofu (category 1) and the
        ' other customer's order are dropped.
        Dim beverages = AddProduct("Chai", 3)
        Dim later = AddOrder(customer, shipped:=#7/1/2010#)
        AddDetail(later, beverages, 18D)
        ' The later order has two category 3 lines but must appear once in the result.
        AddDetail(later, AddProduct("Chang", 3), 19D)
        AddDetail(AddOrder(customer), AddProduct("Tofu", 1), 23D)
        Dim earlier = AddOrder(customer, shipped:=#6/15/2010#)
        AddDetail(earlier, beverages, 18D)
        AddDetail(AddOrder(AddCustomer("Bond")), beverages, 18D)
        ' Results run by shipped date, so June 15 comes before July 1.
        Assert.Equal({earlier.Id, later.Id}, New ApplicationDataDomainService().OrdersByCustomerIdQuery("", customer.Id).Select(Function(o) o.Id))
    End Sub

    <Fact>
    Public Sub MostActiveCustomers_FiveInvoicedCustomersByOrderTotal()
        Reset("tester")
        Dim product = AddProduct("Chai")
        Dim ids As New List(Of Integer)
        ' Index to total: 0=100, 1=600, 2=300, 3=500, 4=200, 5=400, 6=1000.
        For Each total In {100D, 600D, 300D, 500D, 200D, 400D, 1000D}
            Dim customer = AddCustomer("Customer " & total)
            ids.Add(customer.Id)
            Dim order = AddOrder(customer)
            AddDetail(order, product, total)
            ' Customer 600 gets a second, uninvoiced order of 550, and it ranks first whether or
            ' not that order is counted.
            If total = 600D Then AddDetail(AddOrder(customer), product, 550D)
            ' The 1000 customer gets no invoice and is left out; of the six invoiced customers,
            ' the five highest come back (600, 500, 400, 300, 200) and 100 is cut.
            If total < 1000D Then Added(NewInvoice(order))
        Next
        Assert.Equal({ids(1), ids(3), ids(5), ids(2), ids(4)}, New ApplicationDataDomainService().MostActiveCustomers("").Select(Function(c) c.Id))
    End Sub

    <Fact>
    Public Sub SortedCustomersQuery_ByCompanyNameThenCountryDescending()
        Reset("tester")
        Dim b = AddCustomer("Bond", "Spain")
        Dim aGermany = AddCustomer("Alfreds", "Germany")
        Dim aMexico = AddCustomer("Alfreds", "Mexico")
        ' Company names sort ascending and countries descending, so the Mexico Alfreds comes
        ' before the Germany Alfreds, then Bond.
        Assert.Equal({aMexico.Id, aGermany.Id, b.Id}, New ApplicationDataDomainService().SortedCustomersQuery("").Select(Function(c) c.Id))
    End Sub
End Class

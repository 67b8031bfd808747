Imports System.Data.Objects.DataClasses
Imports System.ServiceModel.DomainServices.Server
Imports ApplicationData.Implementation
Imports LightSwitchApplication.Implementation
Imports Microsoft.LightSwitch.Runtime
Imports Microsoft.LightSwitch.Security
Imports Xunit

' Test helper: starts the server tier once, empties the test databases, signs users in and submits
' change sets to a domain service as the client does. Every test class joins the "Server"
' collection, so tests that share the databases never run at the same time.
Public Module ServerFixture
    Private ReadOnly Started As Boolean = Start()

    Private Function Start() As Boolean
        StartServer()
        Return True
    End Function

    Public Sub Reset(userName As String, ParamArray permissions As String())
        If Started Then Empty(userName, permissions)
    End Sub

    ''' <summary>Signs in a user with every permission but the given ones.</summary>
    Public Sub SignInWithout(userName As String, ParamArray permissions As String())
        SignIn.As(userName, ApplicationPermissions.AllPermissions.Except(permissions).ToArray())
    End Sub

    Public Sub Submit(service As DomainService, operation As DomainOperation, entity As Object, Optional original As Object = Nothing)
        service.Submit(New ChangeSet({New ChangeSetEntry(1, entity, original, operation)}))
    End Sub

    ''' <summary>A detached copy of an entity's data members, as the client sends it.</summary>
    Public Function Copy(Of T As {Class, New})(entity As T) As T
        Dim result As New T()
        For Each p In GetType(T).GetProperties().Where(Function(x) x.IsDefined(GetType(EdmScalarPropertyAttribute), False))
            p.SetValue(result, p.GetValue(entity))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Inserts the entity, reads it back by key and in _All, changes it and updates it with its
    ''' original, then deletes it: each step a new service instance, as separate client calls.
    ''' </summary>
    Public Sub RoundTrip(Of TService As {DomainService, New}, T As {Class, New})(entity As T, key As Func(Of T, Integer),
            byKey As Func(Of TService, Integer, IQueryable(Of T)), all As Func(Of TService, IQueryable(Of T)),
            change As Action(Of T), value As Func(Of T, Object))
        Submit(New TService(), DomainOperation.Insert, entity)
        Dim id = key(entity)
        Dim stored = byKey(New TService(), id).Single()
        Assert.Equal(value(entity), value(stored))
        Assert.Contains(id, all(New TService()).Select(key))
        Dim current = Copy(stored)
        change(current)
        Assert.NotEqual(value(stored), value(current))
        Submit(New TService(), DomainOperation.Update, current, Copy(stored))
        Assert.Equal(value(current), value(byKey(New TService(), id).Single()))
        Submit(New TService(), DomainOperation.Delete, Copy(current))
        Assert.Empty(byKey(New TService(), id))
        Assert.DoesNotContain(id, all(New TService()).Select(key))
    End Sub

    ' ApplicationData rows inserted through the domain service.
    Public Function Added(Of T)(entity As T) As T
        Submit(New ApplicationDataDomainService(), DomainOperation.Insert, entity)
        Return entity
    End Function

    Public Function AddCustomer(name As String, Optional country As String = "Germany", Optional city As String = "Berlin") As Customer
        Return Added(New Customer With {.CompanyName = name, .ContactName = "Maria Anders", .Country = country, .City = city})
    End Function

    Public Function AddOrder(customer As Customer, Optional freight As Decimal? = Nothing, Optional shipCity As String = "Berlin",
                             Optional orderDate As Date = #6/1/2010#, Optional shipped As Date? = Nothing) As OrderHeader
        Return Added(New OrderHeader With {.Order_Customer = customer.Id, .OrderDate = orderDate, .RequiredDate = orderDate.AddDays(30),
                                           .ShippedDate = shipped, .Freight = freight, .ShipCity = shipCity})
    End Function

    Public Function AddProduct(name As String, Optional category As Integer = 1) As Product
        Return Added(New Product With {.ProductName = name, .UnitsInStock = 10, .Category = category})
    End Function

    Public Function AddDetail(order As OrderHeader, product As Product, unitPrice As Decimal, Optional discount As Decimal = 0) As OrderDetail
        Return Added(New OrderDetail With {.Order_OrderDetail = order.Id, .Product_OrderDetail = product.Id, .UnitPrice = unitPrice, .Quantity = 1, .Discount = discount})
    End Function

    ''' <summary>An invoice shares its order header's key and names the order's customer.</summary>
    Public Function NewInvoice(order As OrderHeader) As Invoice
        Return New Invoice With {.Id = order.Id, .Invoice_Customer = order.Order_Customer, .InvoiceDate = order.OrderDate,
                                 .InvoiceNumber = "INV-1", .InvoiceSubject = "Order", .InvoiceDetails = "Goods as ordered"}
    End Function

    ''' <summary>The messages of the validation errors that refused a submit.</summary>
    Public Function Refusal(submit As Action) As IEnumerable(Of String)
        Return Assert.Throws(Of Microsoft.LightSwitch.ValidationException)(submit).ValidationResults.Select(Function(r) r.Message).ToList()
    End Function
End Module

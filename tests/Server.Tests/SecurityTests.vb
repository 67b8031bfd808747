Imports System.ServiceModel.DomainServices.Server
Imports ApplicationData.Implementation
Imports LightSwitchApplication.Implementation
Imports Microsoft.LightSwitch.Security
Imports Xunit
Imports P = LightSwitchApplication.Permissions

' The permission checks of ApplicationDataService (005).
<Collection("Server")>
Public Class SecurityTests
    <Fact>
    Public Sub ReadWithoutViewPermissionIsRefused()
        ' Setup runs with all permissions; SignInWithout then removes only the one permission
        ' under test.
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        SignInWithout("tester", P.Can_View_Customers)
        ' Function lambdas make the query call itself throw, because Assert.Throws never
        ' enumerates the returned query.
        Assert.Throws(Of UnauthorizedAccessException)(Function() New ApplicationDataDomainService().Customers_All(""))
        Assert.Throws(Of UnauthorizedAccessException)(Function() New ApplicationDataDomainService().Customers_Single("", customer.Id))
    End Sub

    <Fact>
    Public Sub InsertWithoutAddPermissionIsRefused()
        Reset("tester")
        SignInWithout("tester", P.Can_Add_Customers)
        Assert.Throws(Of UnauthorizedAccessException)(Sub() AddCustomer("Alfreds"))
        ' Reading back still works because the signed-in user keeps View permission.
        Assert.Empty(New ApplicationDataDomainService().Customers_All(""))
    End Sub

    <Fact>
    Public Sub UpdateWithoutEditPermissionIsRefused()
        Reset("tester")
        Dim order = AddOrder(AddCustomer("Alfreds"), 60D)
        SignInWithout("tester", P.Can_Edit_Orders)
        Dim changed = Copy(order)
        changed.Freight = 80D
        ' The update is refused and the stored freight stays 60; Freight is nullable, hence
        ' .Value.
        Assert.Throws(Of UnauthorizedAccessException)(Sub() Submit(New ApplicationDataDomainService(), DomainOperation.Update, changed, Copy(order)))
        Assert.Equal(60D, New ApplicationDataDomainService().OrderHeaders_Single("", order.Id).Single().Freight.Value)
    End Sub

    <Fact>
    Public Sub DeleteWithoutDeletePermissionIsRefused()
        Reset("tester")
        Dim invoice = Added(NewInvoice(AddOrder(AddCustomer("Alfreds"))))
        SignInWithout("tester", P.Can_Delete_Invoices)
        ' The delete is refused, and the invoice is still there afterwards.
        Assert.Throws(Of UnauthorizedAccessException)(Sub() Submit(New ApplicationDataDomainService(), DomainOperation.Delete, Copy(invoice)))
        Assert.Single(New ApplicationDataDomainService().Invoices_All(""))
    End Sub

    <Fact>
    Public Sub QueriesOfOrdersNeedViewCustomersToo()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        AddOrder(customer, shipCity:="Hamburg")
        SignInWithout("tester", P.Can_View_Customers)
        ' Plain OrderHeaders_All needs no customer view permission, but the named order queries
        ' below do.
        Assert.Single(New ApplicationDataDomainService().OrderHeaders_All(""))
        Assert.Throws(Of UnauthorizedAccessException)(Function() New ApplicationDataDomainService().OrdersByCustomerIdQuery("", customer.Id))
        Assert.Throws(Of UnauthorizedAccessException)(Function() New ApplicationDataDomainService().ShipCitiesDifferentThanCustomerCity(""))
    End Sub

    <Fact>
    Public Sub SavingAsTestuserGrantsNothing()
        Reset("tester")
        ' TestUser lacks Can_Add_Customers, so the insert is refused and no customer is stored.
        SignInWithout("TestUser", P.Can_Add_Customers)
        Assert.Throws(Of UnauthorizedAccessException)(Sub() AddCustomer("Alfreds"))
        Assert.Empty(New ApplicationDataDomainService().Customers_All(""))
        ' After the refused save, the signed-in user still does not hold the permission.
        Assert.False(SignIn.User.HasPermission(P.Can_Add_Customers))
    End Sub
End Class

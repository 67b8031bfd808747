Imports LightSwitchApplication
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Client
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Security
Imports Xunit

' The screens as the shell opens them: through the client Application's Show methods, with data
' through the RIA channel to the server.
<Collection("Client")>
Public Class ScreenTests
    ''' <summary>
    ''' Data returns the ApplicationData of the screen's own workspace, so entities assigned to
    ''' screen data come from that same workspace.
    ''' </summary>
    Private Shared Function Data(screen As IScreenObject) As LightSwitchApplication.ApplicationData
        Return CType(screen.Details.DataWorkspace, DataWorkspace).ApplicationData
    End Function

    ''' <summary>
    ''' AddCustomer saves through its own workspace, so the customer is on the server before any
    ''' screen reads it, and the returned entity carries its stored Id.
    ''' </summary>
    Private Shared Function AddCustomer(name As String) As Customer
        Dim data = New DataWorkspace().ApplicationData
        Dim customer = data.Customers.AddNew()
        customer.CompanyName = name
        customer.ContactName = "Maria Anders"
        data.SaveChanges()
        Return customer
    End Function

    ''' <summary>
    ''' NewOrder fills the order the screen already created. Freight is up to the caller: 60 passes
    ''' the rules, while 50 breaks the freight rule checked in EntityRulesTests.
    ''' </summary>
    Private Shared Function NewOrder(screen As CreateNewOrderHeader, customer As Customer, freight As Decimal) As OrderHeader
        Dim order = screen.OrderProperty
        ' The customer passed in belongs to AddCustomer's workspace, so it is looked up again by
        ' Id in the screen's workspace.
        order.Customer = Data(screen).Customers_Single(customer.Id)
        order.OrderDate = #3/1/2010#
        order.RequiredDate = #3/15/2010#
        order.Freight = freight
        Return order
    End Function

    <Fact>
    Public Sub CreateNewOrderHeader_SavesTheOrderWithItsLinesThenShowsIt()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        Dim catalog = New DataWorkspace().ApplicationData
        catalog.Products.AddNew().ProductName = "Chai"
        catalog.SaveChanges()

        Dim screen = Show(Of CreateNewOrderHeader)("ShowCreateNewOrderHeader")
        Dim order = NewOrder(screen, customer, 60D)
        ' AddNew is reached through IVisualCollection, so the new line is created through the
        ' screen's OrderDetails collection.
        Dim line = CType(CType(screen.OrderDetails, IVisualCollection).AddNew(), OrderDetail)
        line.Product = Data(screen).Products.Single()
        line.Quantity = 3
        screen.Save()

        ' After the save only one screen is open. Its single property holds the same order
        ' instance, so the create screen has been replaced by one showing the saved order.
        Dim shown = App.Details.ActiveScreens.Single()
        Assert.Same(order, shown.Details.GetProperties().Single().Value)
        ' A new workspace confirms that the order, its customer and its single line of quantity 3
        ' reached the store.
        Dim saved = New DataWorkspace().ApplicationData.OrderHeaders_Single(order.Id)
        Assert.Equal("Alfreds", saved.Customer.CompanyName)
        Assert.Equal({3}, saved.OrderDetails.Select(Function(d) d.Quantity))
    End Sub

    <Fact>
    Public Sub CustomersListDetail_ListsTheSelectedCustomersOrders()
        Reset("tester")
        ' Each Show closes the previous screen, so every pass makes one customer with one order
        ' whose city is named after that customer.
        For Each name In {"Alfreds", "Bond"}
            Dim screen = Show(Of CreateNewOrderHeader)("ShowCreateNewOrderHeader")
            NewOrder(screen, AddCustomer(name), 60D).ShipCity = name & " city"
            screen.Save()
        Next

        Dim list = Show(Of CustomersListDetail)("ShowCustomersListDetail")
        ' When the list opens, Alfreds' order is the only one shown. Selecting the last customer
        ' switches the list to Bond's order.
        Assert.Equal({"Alfreds city"}, list.Orders.Select(Function(o) o.ShipCity))
        list.Customers.SelectedItem = list.Customers.Last()
        Assert.Equal({"Bond city"}, list.Orders.Select(Function(o) o.ShipCity))
    End Sub

    <Fact>
    Public Sub SearchOrdersByCustomerCountry_ListsOrdersShippedToTheirCustomersCountry()
        Reset("tester")
        Dim data = New DataWorkspace().ApplicationData
        ' Customers are in France except for the USA order's customer. Nothing = "USA" is False,
        ' so the Nothing order's customer is French too, and its city is just " city". Only
        ' France/France and USA/USA match, while the Germany and Nothing orders differ from their
        ' customer's country.
        For Each shipped In {"France", "USA", Nothing, "Germany"}
            Dim order = data.OrderHeaders.AddNew()
            order.Customer = data.Customers.AddNew()
            order.Customer.CompanyName = "Alfreds"
            order.Customer.ContactName = "Maria Anders"
            order.Customer.Country = If(shipped = "USA", "USA", "France")
            order.ShipCountry = shipped
            order.ShipCity = shipped & " city"
        Next
        data.SaveChanges()

        Dim screen = Show(Of SearchOrdersByCustomerCountry)("ShowSearchOrdersByCustomerCountry")
        ' The cities are sorted because the test does not fix the screen's order.
        Assert.Equal({"France city", "USA city"}, screen.Orders.Select(Function(o) o.ShipCity).OrderBy(Function(c) c))
    End Sub

    <Fact>
    Public Sub CustomerDetail_ShowsTheCustomerWithTheGivenId()
        Reset("tester")
        Dim customer = AddCustomer("Alfreds")
        Assert.Equal("Alfreds", Show(Of CustomerDetail)("ShowCustomerDetail", customer.Id).Customer.CompanyName)
        ' Only one customer exists after Reset, so Id + 1 finds no row and the screen's Customer
        ' is Nothing.
        Assert.Null(Show(Of CustomerDetail)("ShowCustomerDetail", customer.Id + 1).Customer)
    End Sub

    <Fact>
    Public Sub ARuleErrorStopsTheSaveAndKeepsTheScreen()
        Reset("tester")
        Dim screen = Show(Of CreateNewOrderHeader)("ShowCreateNewOrderHeader")
        ' A freight of 50 breaks the freight rule.
        NewOrder(screen, AddCustomer("Alfreds"), 50D)

        ' The refused save leaves exactly one result, on Freight. The create screen stays open,
        ' and a new workspace finds no orders, so nothing reached the store.
        Dim refused = Assert.Throws(Of ValidationException)(Sub() screen.Save())
        Assert.Equal("Freight", refused.ValidationResults.Single().PropertyName)
        Assert.Same(screen, App.Details.ActiveScreens.Single())
        Assert.Empty(New DataWorkspace().ApplicationData.OrderHeaders)
    End Sub

    <Fact>
    Public Sub WithoutItsPermissionsAScreenIsNotOfferedAndNotOpened()
        ' The viewer holds only Can_View_Customers. CanInvoke lists which Show methods the shell
        ' would offer to this user.
        Reset("viewer", "LightSwitchApplication:Can_View_Customers")
        Dim offered = App.Details.GetMethods().Where(Function(m) m.CanInvoke()).Select(Function(m) m.Name).ToList()
        Assert.Contains("ShowSearchCustomers", offered)
        Assert.DoesNotContain("ShowCustomersListDetail", offered)
        ' Show closes open screens before it calls the method, so an empty ActiveScreens
        ' afterwards proves the refused call opened nothing.
        Assert.Throws(Of UnauthorizedAccessException)(Sub() Show(Of CustomersListDetail)("ShowCustomersListDetail"))
        Assert.Empty(App.Details.ActiveScreens)
    End Sub

    <Fact>
    Public Sub TheServersRefusalComesBackAndTheChangeStays()
        Reset("tester")
        AddCustomer("Alfreds")
        ' The customer is added as tester; SignIn.As then switches to the viewer without clearing
        ' the data.
        SignIn.As("viewer", {"LightSwitchApplication:Can_View_Customers"})

        Dim screen = Show(Of SearchCustomers)("ShowSearchCustomers")
        screen.Customers.Single().City = "Bremen"
        ' The update is refused by the server with its permission message. The workspace still has
        ' changes, so the user's edit is not thrown away.
        Dim refused = Assert.Throws(Of UnauthorizedAccessException)(Sub() screen.Save())
        Assert.Equal("You do not have permission to update Customers.", refused.Message)
        Assert.True(CType(screen, IScreenObject).Details.DataWorkspace.Details.HasChanges)
    End Sub
End Class

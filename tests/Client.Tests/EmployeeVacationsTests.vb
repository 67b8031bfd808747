Imports LightSwitchApplication
Imports Microsoft.LightSwitch.Client
Imports Microsoft.LightSwitch.Framework.Client
Imports Xunit

' The team site's calendar beside the employees, and the relationships across data sources.
<Collection("Client")>
Public Class EmployeeVacationsTests
    ''' <summary>
    ''' Selecting the employee makes the screen's Calendars follow that employee. The titles are
    ''' sorted so the comparison does not depend on load order.
    ''' </summary>
    Private Shared Function Titles(screen As EmployeesListDetail, employee As Employee) As String()
        screen.Employees.SelectedItem = employee
        Return screen.Calendars.Select(Function(c) c.Title).OrderBy(Function(t) t).ToArray()
    End Function

    <Fact>
    Public Sub EmployeesListDetail_KeepsEachEmployeesOwnVacations()
        Reset("tester")
        Dim staff = New DataWorkspace().NorthwindData
        ' The two employees are linked through the self-referencing FK_Employees_Employees
        ' relationship: clerk.Employee1 points at the boss.
        Dim boss = staff.Employees.AddNew()
        boss.LastName = "Fuller"
        boss.FirstName = "Andrew"
        Dim clerk = staff.Employees.AddNew()
        clerk.LastName = "Leverling"
        clerk.FirstName = "Janet"
        clerk.Employee1 = boss
        staff.SaveChanges()

        Dim screen = Show(Of EmployeesListDetail)("ShowEmployeesListDetail")
        ' Each employee gets two calendar items while it is selected, and each item is titled with
        ' that employee's last name. The assertions below expect every item to stay with the
        ' employee that was selected when it was added.
        For Each employee In screen.Employees.ToList()
            screen.Employees.SelectedItem = employee
            For Each title In {"Spring", "Summer"}
                CType(CType(screen.Calendars, IVisualCollection).AddNew(), Calendar).Title = title & " " & employee.LastName
            Next
        Next
        screen.Save()
        screen.Employees.SelectedItem = screen.Employees.Single(Function(e) e.LastName = "Leverling")
        ' Spring was added first for Leverling, so renaming the first item turns Leverling's set
        ' from Spring and Summer into Autumn and Summer. Fuller keeps Spring and Summer.
        Dim autumn = screen.Calendars.First()
        autumn.Title = "Autumn Leverling"
        autumn.Category = "Holiday"
        screen.Save()
        StartSite()

        Dim again = Show(Of EmployeesListDetail)("ShowEmployeesListDetail")
        Dim janet = again.Employees.Single(Function(e) e.LastName = "Leverling")
        Assert.Equal("Fuller", janet.Employee1.LastName)
        Assert.Equal({"Spring Fuller", "Summer Fuller"}, Titles(again, again.Employees.Single(Function(e) e.LastName = "Fuller")))
        Assert.Equal({"Autumn Leverling", "Summer Leverling"}, Titles(again, janet))
        ' The calendar item's Employee must be the same instance as the one in the Employees list,
        ' not a second copy.
        Assert.Same(janet, again.Calendars.First().Employee)
        ' The Category is checked through a new workspace that reads the calendar source directly.
        Assert.Equal("Holiday", New DataWorkspace().EmployeeVacationsData.Calendars_Single(autumn.Id).Category)
    End Sub

    <Fact>
    Public Sub OrdersLoadThroughTheirEmployeeAndShipper()
        Reset("tester")
        Dim workspace As New DataWorkspace()
        Dim employee = workspace.NorthwindData.Employees.AddNew()
        employee.LastName = "Davolio"
        employee.FirstName = "Nancy"
        Dim shipper = workspace.InvoiceManagementEcosystemData.Shippers.AddNew()
        shipper.CompanyName = "Speedy Express"
        ' Employee and shipper are saved first so their IDs exist before the orders copy them into
        ' Employee_EmployeeID and Shipper_ShipperID.
        workspace.NorthwindData.SaveChanges()
        workspace.InvoiceManagementEcosystemData.SaveChanges()
        Dim customer = workspace.ApplicationData.Customers.AddNew()
        customer.CompanyName = "Alfreds"
        customer.ContactName = "Maria Anders"
        ' The second pass uses 0. It gives an order with ShipCity "City 0" and no links, which
        ' must not show up under the employee or the shipper.
        For Each shipped In {employee.EmployeeID, 0}
            Dim order = workspace.ApplicationData.OrderHeaders.AddNew()
            order.Customer = customer
            order.OrderDate = #3/1/2010#
            order.RequiredDate = #3/15/2010#
            order.Freight = 60
            order.ShipCity = "City " & shipped
            ' A single-line If covers both statements after Then, so both links are set together
            ' or not at all.
            If shipped <> 0 Then order.Employee_EmployeeID = employee.EmployeeID : order.Shipper_ShipperID = shipper.ShipperID
        Next
        workspace.ApplicationData.SaveChanges()

        Dim again As New DataWorkspace()
        Assert.Equal({"City " & employee.EmployeeID}, again.NorthwindData.Employees_Single(employee.EmployeeID).OrderHeader.Select(Function(o) o.ShipCity))
        Assert.Equal({"City " & employee.EmployeeID}, again.InvoiceManagementEcosystemData.Shippers_Single(shipper.ShipperID).OrderHeader.Select(Function(o) o.ShipCity))
    End Sub
End Class

Imports LightSwitchApplication
Imports Xunit

<Collection("Client")>
Public Class ChannelTests
    <Fact>
    Public Sub ClientSavesAndReadsThroughTheServer()
        Reset("tester")
        Dim data = New DataWorkspace().ApplicationData
        Dim customer = data.Customers.AddNew()
        customer.CompanyName = "Alfreds"
        customer.ContactName = "Maria Anders"
        Dim order = data.OrderHeaders.AddNew()
        order.Customer = customer
        order.OrderDate = #1/10/2024#
        order.RequiredDate = #1/20/2024#
        order.Freight = 60
        data.SaveChanges()
        Assert.NotEqual(0, customer.Id)

        Dim again = New DataWorkspace().ApplicationData
        Dim read = again.Customers_Single(customer.Id)
        Assert.Equal("Alfreds", read.CompanyName)
        Assert.Equal(60D, read.OrderHeader.Single().Freight.Value)
    End Sub
End Class

Imports LightSwitchApplication
Imports Xunit

<Collection("Client")>
Public Class ChannelTests
    <Fact>
    Public Sub ClientSavesAndReadsThroughTheServer()
        ' Reset acts only after the fixture's Started field has run Start, which brings up the
        ' site, the server and the client host; it then clears the data and signs in as tester.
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
        ' A nonzero Id shows the save went to the server and came back with the key the store gave
        ' the customer.
        Assert.NotEqual(0, customer.Id)

        ' A fresh workspace holds none of the first workspace's entities, so both reads below must
        ' go through the server.
        Dim again = New DataWorkspace().ApplicationData
        Dim read = again.Customers_Single(customer.Id)
        Assert.Equal("Alfreds", read.CompanyName)
        Assert.Equal(60D, read.OrderHeader.Single().Freight.Value)
    End Sub

    <Fact>
    Public Sub TheModelLoadsFromTheApplicationsFolderWhateverTheCurrentDirectory()
        Dim current = Environment.CurrentDirectory
        ' The working directory moves to the temp folder so loading cannot depend on it; the
        ' Finally puts it back even if the assertion fails.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Try
            ' The client's loader (the server has one of the same name).
            Dim loader = Activator.CreateInstance(GetType(Implementation.ApplicationData).Assembly.GetType("ApplicationDefinitionLoader"))
            ' Exactly one model fragment must be found.
            Assert.Single(CType(loader, Microsoft.LightSwitch.Model.IApplicationDefinitionLoaderService).LoadModelFragments())
        Finally
            Environment.CurrentDirectory = current
        End Try
    End Sub
End Class

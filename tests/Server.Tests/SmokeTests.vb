Imports System.ServiceModel.DomainServices.Server
Imports ApplicationData.Implementation
Imports LightSwitchApplication.Implementation
Imports Xunit

Public Class SmokeTests
    <Fact>
    Public Sub CustomerRoundTrip()
        Reset("tester")
        Dim c As New Customer With {.CompanyName = "Alfreds", .ContactName = "Maria Anders", .Country = "Germany", .City = "Berlin"}
        Submit(New ApplicationDataDomainService(), DomainOperation.Insert, c)
        Assert.NotEqual(0, c.Id)
        Dim read = New ApplicationDataDomainService().Customers_All("").Single()
        Assert.Equal("Alfreds", read.CompanyName)
    End Sub
End Class

' Supplies the screen's customer set, sorted by CompanyName from A to Z.
Imports Microsoft.LightSwitch

Partial Public Class SearchCustomers

    Partial Class DetailsClass

#Region "Entity Set"

        Private Function CustomersQuery() As IDataServiceQueryable
            ' Country, descending, only orders customers that share the same CompanyName.
            Return Me.Screen.DataWorkspace.ApplicationData.Customers.OrderBy(Function(c) c.CompanyName).ThenByDescending(Function(c) c.Country)
        End Function

#End Region

    End Class

End Class

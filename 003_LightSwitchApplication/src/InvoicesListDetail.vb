' Supplies the screen's invoice set, asking that each invoice's OrderHeader and Customer load
' along with it.
Imports Microsoft.LightSwitch

Partial Public Class InvoicesListDetail

  Partial Class DetailsClass

#Region "Entity Set"

    Private Function InvoicesQuery() As IDataServiceQueryable
      Return Me.Screen.DataWorkspace.ApplicationData.Invoices.Include("OrderHeader").Include("Customer")
    End Function

#End Region

  End Class

End Class

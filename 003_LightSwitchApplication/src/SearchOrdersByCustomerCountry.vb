''' <summary>
''' Opens only when the user holds both Can_View_Orders and Can_View_Customers.
''' </summary>
Partial Public Class SearchOrdersByCustomerCountry

End Class

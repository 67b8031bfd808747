''' <summary>
''' Opens from the menu only for users holding Can_Add_Orders.
''' </summary>
Public Class CreateNewOrderHeader

End Class

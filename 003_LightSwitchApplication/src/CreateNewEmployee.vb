''' <summary>
''' Opens from the menu only for users holding Can_Add_Employees.
''' </summary>
Public Class CreateNewEmployee

End Class

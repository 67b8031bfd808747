Option Strict On
Option Explicit On


Partial Public Class EmployeesListDetail

End Class

Option Strict On
Option Explicit On


Partial Public Class EmployeesList

End Class

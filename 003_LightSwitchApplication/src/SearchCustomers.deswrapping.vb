Option Strict On
Option Explicit On


Partial Public Class SearchCustomers

End Class

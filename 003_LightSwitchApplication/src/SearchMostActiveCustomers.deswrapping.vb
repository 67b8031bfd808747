Option Strict On
Option Explicit On


Partial Public Class SearchMostActiveCustomers

End Class

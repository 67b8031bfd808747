Option Strict On
Option Explicit On


Partial Public Class CustomersListDetail

End Class

Option Strict On
Option Explicit On


Partial Public Class CreateNewCustomer

End Class

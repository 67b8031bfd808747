Option Strict On
Option Explicit On


Partial Public Class SearchInvoices

End Class

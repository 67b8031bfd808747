Option Strict On
Option Explicit On


Partial Public Class CreateNewInvoice

End Class

Option Strict On
Option Explicit On


Partial Public Class InvoicesListDetail

End Class

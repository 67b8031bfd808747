Option Strict On
Option Explicit On


Partial Public Class OrderHeadersListDetail

End Class

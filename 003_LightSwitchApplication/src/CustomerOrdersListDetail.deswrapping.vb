Option Strict On
Option Explicit On


Partial Public Class CustomerOrdersListDetail

End Class

Option Strict On
Option Explicit On


Partial Public Class SearchDiscountedOrderDetails

End Class

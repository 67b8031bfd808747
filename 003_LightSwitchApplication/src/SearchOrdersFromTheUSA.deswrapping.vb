Option Strict On
Option Explicit On


Partial Public Class SearchOrdersFromTheUSA

End Class

Option Strict On
Option Explicit On


Partial Public Class SearchShipCitiesDifferentThanCustomerCity

End Class

Option Strict On
Option Explicit On


Partial Public Class EditableOrdersByCustomerIdQueryGrid

End Class

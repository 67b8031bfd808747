Option Strict On
Option Explicit On


Partial Public Class CreateNewOrderHeader

End Class

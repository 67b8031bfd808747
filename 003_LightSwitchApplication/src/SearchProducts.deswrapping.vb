Option Strict On
Option Explicit On


Partial Public Class SearchProducts

End Class

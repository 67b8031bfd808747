Option Strict On
Option Explicit On


Partial Public Class SearchShippers

End Class

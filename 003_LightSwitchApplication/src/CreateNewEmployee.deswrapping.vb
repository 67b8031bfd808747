Option Strict On
Option Explicit On


Partial Public Class CreateNewEmployee

End Class

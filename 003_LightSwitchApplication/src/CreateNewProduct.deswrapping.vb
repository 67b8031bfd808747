Option Strict On
Option Explicit On


Partial Public Class CreateNewProduct

End Class

Option Strict On
Option Explicit On


Partial Public Class EditableProductsGrid

End Class

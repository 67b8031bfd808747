''' <summary>
''' The class body is empty, so this screen adds no custom handlers here.
''' </summary>
Public Class SearchSortedCustomersQuery

End Class

Module Extensions
    ' Determine if string is a valid URI
    <System.Runtime.CompilerServices.Extension()>
    Public Function IsValidUri(ByVal address As String) As Boolean
        ' Only absolute addresses pass, so a relative path such as "orders/5" returns False.
        Return Uri.IsWellFormedUriString(address, UriKind.Absolute)
    End Function


End Module

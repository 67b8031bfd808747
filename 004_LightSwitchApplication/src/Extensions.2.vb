''' <summary>
''' Provides a helper that reports whether a string is a well-formed absolute URI.
''' </summary>
Friend Module Extensions

    Public Function IsValidUri(ByVal address As String) As Boolean
        ' Relative strings such as "/home" fail because UriKind.Absolute is required.
        Return System.Uri.IsWellFormedUriString(address, UriKind.[Absolute])
    End Function

End Module

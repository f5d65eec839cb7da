' Stand-in for the obfuscator's runtime string table, which the sources do not hold.
' Every id resolves to an empty string: nothing is decoded and no text is put in place of a call.
Public NotInheritable Class StringDecoder
    Public Shared Function ResolveString(ByVal id As Integer) As String
        Return String.Empty
    End Function
End Class

' Stand-in for the program's hidden string table, which is not in these sources. It decodes
' nothing: each id gives an opaque token made from the id alone, so equal ids give equal tokens.
Module StringTable

    Public Function GetString(ByVal id As Integer) As String
        Return "{" & id.ToString() & "}"
    End Function

End Module

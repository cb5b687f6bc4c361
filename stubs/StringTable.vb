' Stand-in for the obfuscated build's string table, which is not in the files (see DESIGN §4).
' Nothing is decoded: each id comes back as a visible placeholder, "[" & id & "]".
Public NotInheritable Class StringTable
    Public Shared Function GetString(ByVal id As Integer) As String
        Return "[" & id & "]"
    End Function

    Public Shared Function ft(ByVal id As Integer) As String
        Return GetString(id)
    End Function
End Class

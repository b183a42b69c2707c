' Stand-in for the program's hidden string table: the strings are not in the source, so every
' read answers an empty string. Nothing is decoded here.
Namespace AccessDatabase
    Friend NotInheritable Class StringTable

        Public Shared Function ReadPrefixedString(ByVal offset As Integer) As String
            Return ""
        End Function

        Public Shared Function GetString2(ByVal offset As Integer) As String
            Return ReadPrefixedString(offset)
        End Function

    End Class
End Namespace

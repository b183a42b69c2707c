' Stand-in for the program's hidden number table: the numbers are not in the source, so every
' read answers zero. Nothing is decoded here.
Namespace AccessDatabase
    Friend NotInheritable Class PayloadReader

        Public Shared Function ReadInt32(ByVal offset As Integer) As Integer
            Return 0
        End Function

        Public Shared Function GetInt(ByVal offset As Integer) As Integer
            Return ReadInt32(offset)
        End Function

        Public Shared Function ReadDouble(ByVal offset As Integer) As Double
            Return 0
        End Function

        Public Shared Function ReadSingle(ByVal offset As Integer) As Single
            Return 0
        End Function

    End Class
End Namespace

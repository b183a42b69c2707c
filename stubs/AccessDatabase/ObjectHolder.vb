' Stand-in for the program's hidden message-box title: its value is not in the source, so it
' answers an empty string.
Namespace AccessDatabase
    Friend NotInheritable Class ObjectHolder

        Public Shared ReadOnly Property State As Object
            Get
                Return ""
            End Get
        End Property

    End Class
End Namespace

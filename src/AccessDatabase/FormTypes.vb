Namespace AccessDatabase

    Friend NotInheritable Class StringArrayFactory
        Public Shared Function Create(ByVal length As Integer) As String()
            ' VB array bounds give the upper index, so length - 1 makes exactly length slots;
            ' Create(3) gives indexes 0 to 2, and Create(0) gives an empty array.
            Return New String(length - 1) {}
        End Function
    End Class

    Friend NotInheritable Class ObjectArrayFactory
        Public Shared Function Create(ByVal length As Integer) As Object()
            ' Same bound rule as the string factory: Create(2) gives indexes 0 and 1.
            Return New Object(length - 1) {}
        End Function
    End Class

    Friend NotInheritable Class EventArgsHolder
        Public Shared ReadOnly Property Args As EventArgs
            Get
                Return EventArgs.Empty
            End Get
        End Property
    End Class

End Namespace

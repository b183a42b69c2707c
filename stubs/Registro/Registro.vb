' Stand-in for the suite's Registro library (registration check): there is no registration service here, so no registration is ever valid.
Namespace Registro
    Public Class Comprobacion
        Public ReadOnly Property RegistroValido As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Namespace

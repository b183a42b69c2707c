' Stand-in for the symbol constants the suite's Utilidades.Utilidades1 holds (RecursosVarios.Simbolos).
Namespace Utilidades
    Partial Public Class Utilidades1

        Public NotInheritable Class RecursosVarios
            Public NotInheritable Class Simbolos
                Public Const BarraInvertida As String = "\"
                Public Const Espacio As String = " "
                Public Const GuionBajo As String = "_"
            End Class
        End Class

    End Class
End Namespace

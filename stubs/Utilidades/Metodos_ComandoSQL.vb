' Stand-in for the suite's Utilidades.Metodos_ComandoSQL: the flag values of its SQL helpers and the reading of the program's initial data.
Namespace Utilidades
    Public Module Metodos_ComandoSQL

        Public Const CTactivado As Boolean = True
        Public Const CTnoactivado As Boolean = False

        ''' <summary>A value of the program's initial data (Inicio.DatosIniciales), e.g. "Tipo_Programa".</summary>
        Public Function RecuperarValorIniciar(ByVal campo As String) As String
            Return CStr(CallByName(New Global.Inicio.DatosIniciales(), campo, CallType.Get))
        End Function

    End Module
End Namespace

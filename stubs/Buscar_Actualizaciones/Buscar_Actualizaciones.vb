' Stand-in for the suite's Buscar_Actualizaciones library (registration look-up at the maker's service): there is no such service here, so building it looks up and changes nothing.
Namespace Buscar_Actualizaciones
    Public Class CompruebaAz
        Public Sub New(acceso As Utilidades.ConexionBD, utilidades As Utilidades.Utilidades1, texto As String)
        End Sub
    End Class
End Namespace

' Stand-in for the suite's Caja_TPV module (the point-of-sale till, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace Caja_TPV
    Public Class frm_Caja
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, colores As Utilidades.Colorear, ajuste As Utilidades.Redimensionar, titulo As String) As frm_Caja
            Return New frm_Caja With {.TextoRecibido = titulo}
        End Function
    End Class
End Namespace

' Stand-in for the suite's Caja module (the till, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace Caja
    Public Class frm_Caja
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, titulo As String) As frm_Caja
            Return New frm_Caja With {.TextoRecibido = titulo}
        End Function
    End Class
End Namespace

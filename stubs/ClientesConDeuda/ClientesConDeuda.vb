' Stand-in for the suite's ClientesConDeuda module (customers with debts, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace ClientesConDeuda
    Public Class frmClientesConDeuda
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String, Optional codigo As Long = 0) As frmClientesConDeuda
            Return New frmClientesConDeuda With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

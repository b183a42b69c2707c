' Stand-in for the suite's EnvioMensajes module (message sending, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace EnvioMensajes
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmPrincipal
            Return New frmPrincipal With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

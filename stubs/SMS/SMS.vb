' Stand-in for the suite's SMS module (text messages, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace SMS
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String, particion As Long, texto As String) As frmPrincipal
            Return New frmPrincipal With {.TextoRecibido = idioma & " " & texto}
        End Function
    End Class
End Namespace

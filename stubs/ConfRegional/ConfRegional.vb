' Stand-in for the suite's ConfRegional module (regional settings, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace ConfRegional
    Public Class frm_Principal
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class
End Namespace

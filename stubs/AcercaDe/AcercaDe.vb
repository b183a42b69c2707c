' Stand-in for the suite's AcercaDe module (about window, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace AcercaDe
    Public Class frm_Principal
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, idMaquina As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub

        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, idMaquina As String, ajuste As Utilidades.Redimensionar, idioma As String) As frm_Principal
            Return New frm_Principal(conexion, disco, procesador, idMaquina, ajuste, idioma)
        End Function
    End Class
End Namespace

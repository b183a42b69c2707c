' Stand-in for the suite's Listados_Principal module (reports, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace Listados_Principal
    Public Class frmOpcionesListado
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmOpcionesListado
            Return New frmOpcionesListado With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

' Stand-in for the suite's Asistencia module (remote assistance, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace Asistencia
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmPrincipal
            Return New frmPrincipal With {.TextoRecibido = idioma}
        End Function
    End Class

    Public Class frmTestimonio
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmTestimonio
            Return New frmTestimonio With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

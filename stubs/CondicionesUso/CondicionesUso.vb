' Stand-in for the suite's CondicionesUso module (terms of use, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace CondicionesUso
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class

    Public Class frmPrincipalTPV
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class
End Namespace

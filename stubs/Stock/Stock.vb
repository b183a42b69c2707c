' Stand-in for the suite's Stock module (stock control, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace Stock
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmPrincipal
            Return New frmPrincipal With {.TextoRecibido = idioma}
        End Function
    End Class

    Public Class frmPrincipalTPV
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmPrincipalTPV
            Return New frmPrincipalTPV With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

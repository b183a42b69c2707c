' Stand-in for the suite's Comisiones module (staff commissions, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace Comisiones
    Public Class frm_Principal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frm_Principal
            Return New frm_Principal With {.TextoRecibido = idioma}
        End Function
    End Class

    Public Class frm_PrincipalTPV
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frm_PrincipalTPV
            Return New frm_PrincipalTPV With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

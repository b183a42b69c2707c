' Stand-in for the suite's CodigoBarras module (help menu, a whole program): a plain window showing which module it stands for, and the module's own resizer, which the stand-in does not use.
Imports System.Data.OleDb

Namespace CodigoBarras
    Public Class Redimensionar
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String)
        End Sub
    End Class

    Public Class frmMenuAyuda
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Redimensionar, idioma As String) As frmMenuAyuda
            Return New frmMenuAyuda With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

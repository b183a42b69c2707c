' Stand-in for the suite's ComprobacionesCaja library (the till's own checks before a till window opens): the stand-in till needs nothing prepared, so the checks pass.
Imports System.Data.OleDb

Namespace ComprobacionesCaja
    Public Class ComprobacionesCaja
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
        End Sub

        Public Function Comprobar() As Boolean
            Return True
        End Function
    End Class
End Namespace

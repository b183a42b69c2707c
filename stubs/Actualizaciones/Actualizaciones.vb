' Stand-in for the suite's Actualizaciones module (online update notice, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace Actualizaciones
    Public Class frmAviso
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, posicion As Point, tamano As Size, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class
End Namespace

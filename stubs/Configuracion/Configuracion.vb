' Stand-in for the suite's Configuracion module (settings, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace Configuracion
    Public Class frm_Principal
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class

    ' The director password / address change window.
    Public Class frm_CambioPWDireccion
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, codigo As String, desdeInicio As Boolean)
            TextoRecibido = codigo
        End Sub
    End Class
End Namespace

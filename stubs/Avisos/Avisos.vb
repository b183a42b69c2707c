' Stand-in for the suite's Avisos module (licence notices, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace Avisos
    ' Expired-licence notice.
    Public Class frmModCaducado
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class

    ' Licence-limit notice with the expiry date.
    Public Class frmAviso
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, posicion As Point, tamano As Size, idioma As String, fechaCaducidad As Date, tituloPrincipio As String)
            TextoRecibido = tituloPrincipio & fechaCaducidad.ToShortDateString() & " (" & idioma & ")"
        End Sub
    End Class

    ' Registration confirmation (the connection comes last).
    Public Class frmConfirmacionRegistro
        Inherits Stubs.ModuloStandIn
        Public Sub New(rutaDatos As String, disco As String, procesador As String, conexion As OleDbConnection)
            TextoRecibido = rutaDatos
        End Sub
    End Class
End Namespace

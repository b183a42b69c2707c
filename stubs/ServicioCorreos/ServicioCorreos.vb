' Stand-in for the suite's ServicioCorreos module (mail service, a whole program): plain windows showing which module they stand for, and the reminder sender the start-up module keeps a field of.
Imports System.Data.OleDb

Namespace ServicioCorreos
    Public Class frmPrincipal
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, titulo As String) As frmPrincipal
            Return New frmPrincipal With {.TextoRecibido = titulo}
        End Function
    End Class

    Public Class frmEnvioRecordatorios
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, posicion As Point, tamano As Size, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class

    ' Only declared as a field type (DatabaseHelper.ReminderSender); nothing is called on it.
    Public Class EnviarRecordatorios
    End Class
End Namespace

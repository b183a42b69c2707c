' Stand-in for the suite's FacturacionElectronicaPV library windows (e-invoicing options and notices, a whole program): plain windows showing which module they stand for.
Imports System.Data.OleDb

Namespace FacturacionElectronicaPV
    Public Class frmOpciones
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As RedimensionarNet, idioma As String) As frmOpciones
            Return New frmOpciones With {.TextoRecibido = idioma}
        End Function
    End Class

    Public Class frmOpcionesVF
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As RedimensionarNet, idioma As String) As frmOpcionesVF
            Return New frmOpcionesVF With {.TextoRecibido = idioma}
        End Function
    End Class

    Public Class frmAvisoLimite
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, ajuste As RedimensionarNet, idioma As String)
            TextoRecibido = idioma
        End Sub
    End Class

    Public Class frmEnviosPendientes
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, titulo As String, posicion As Point, tamano As Size)
            TextoRecibido = titulo
        End Sub
    End Class

    Public Class frmAvisoCertificado
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, idioma As String, posicion As Point, tamano As Size)
            TextoRecibido = idioma
        End Sub
    End Class

    Public Class frmSeleccionPais
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, idioma As String, posicion As Point, tamano As Size)
            TextoRecibido = idioma
        End Sub
    End Class

    Public Class frmAvisoActualizarVF
        Inherits Stubs.ModuloStandIn
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String, idioma As String, posicion As Point, tamano As Size)
            TextoRecibido = idioma
        End Sub
    End Class
End Namespace

' Stand-in for the suite's FacturacionElectronica module (electronic invoicing, a whole program): a plain window showing which module it stands for.
Imports System.Data.OleDb

Namespace FacturacionElectronica
    Public Class frmOpciones
        Inherits Stubs.ModuloStandIn
        Public Shared Function Instance(conexion As OleDbConnection, disco As String, procesador As String, ajuste As Utilidades.Redimensionar, idioma As String) As frmOpciones
            Return New frmOpciones With {.TextoRecibido = idioma}
        End Function
    End Class
End Namespace

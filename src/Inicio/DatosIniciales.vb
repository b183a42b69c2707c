Imports AccessDatabase
Imports Utilidades

Namespace Inicio
Public Class DatosIniciales

    Dim _tipoPrograma As String
    Dim _cadenaConexion As String

    Sub New()
        ' Must be assigned before cargarCadena runs, which uses it as the file name, giving
        ' Caja_TPV.accdb.
        _tipoPrograma = "Caja_TPV"
        _cadenaConexion = cargarCadena()
    End Sub

    Private Function cargarCadena() As String
        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DatabaseHelper.AppDirectory & "\" & _tipoPrograma & ".accdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
    End Function

    Public ReadOnly Property conexion

        Get
            Return _cadenaConexion
        End Get
    End Property
    Public ReadOnly Property Tipo_Programa
        Get
            Return _tipoPrograma
        End Get
    End Property

    End Class
End Namespace

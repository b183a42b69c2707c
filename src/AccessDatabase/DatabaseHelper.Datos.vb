Imports System.Data.OleDb

Namespace AccessDatabase
Partial Module DatabaseHelper

    Public miSistema As New SistemaInstalado

    ''' <summary>
    ''' La edición instalada (VERSION_TPV_.., VERSION_TEXTIL_.., VERSION_CAJA_..) guardada en datos.
    ''' </summary>
    Public Class SistemaInstalado
        Public ReadOnly Property versinstalando As String
            Get
                Return LeerDato("versinstalando")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' El valor de la fila de datos con ese nombre; "" cuando no la hay.
    ''' </summary>
    Friend Function LeerDato(ByVal nombre As String) As String
        Dim comando As New OleDbCommand("SELECT valor FROM datos WHERE nombre = ?", Connection)
        comando.Parameters.AddWithValue("?", nombre)
        Dim valor As Object = comando.ExecuteScalar()
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor)
    End Function

#Region " Conexión de la facturación electrónica "

    Public Function EstadoConeccion(ByVal conexion As FacturacionElectronicaPV.ConexionNet) As Boolean
        Return conexion.Conexion.State = ConnectionState.Open
    End Function

    ''' <summary>
    ''' Devuelve a una conexión cerrada la cadena de conexión con la que arrancó el programa.
    ''' </summary>
    Public Sub CargarINI(ByVal conexion As OleDbConnection)
        If conexion.State = ConnectionState.Closed Then conexion.ConnectionString = ConnectionString
    End Sub

    Public Function AbrirConeccionABBDD(ByVal conexion As FacturacionElectronicaPV.ConexionNet) As Boolean
        If EstadoConeccion(conexion) Then Return True
        Try
            conexion.Conexion.Open()
        Catch ex As Exception
            Trace.WriteLine("AbrirConeccionABBDD: " & ex.Message)
        End Try
        Return EstadoConeccion(conexion)
    End Function

#End Region

End Module
End Namespace

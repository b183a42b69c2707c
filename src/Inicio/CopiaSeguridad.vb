Namespace Inicio
Public Class CopiaSeguridad

    Dim _conexion As OleDb.OleDbConnection
    Dim _rutaBaseDatos As String
    Dim _NombrePrograma As String
    Public Sub New(ByVal _con As OleDb.OleDbConnection, ByVal _nomPrograma As String)
        _conexion = _con
        ' Stores the connection's data source, not its connection string.
        _rutaBaseDatos = _con.DataSource
        _NombrePrograma = _nomPrograma
    End Sub

    ''' <summary>
    ''' _conexion stays Nothing when built this way.
    ''' </summary>
    Public Sub New(ByVal _rutaBaseDatos As String, ByVal _nomPrograma As String)
        Me._rutaBaseDatos = _rutaBaseDatos
        _NombrePrograma = _nomPrograma
    End Sub

    ''' <summary>
    ''' Copia el fichero de la base de datos junto a él, con la fecha y hora en el nombre.
    ''' </summary>
    Public Sub HacerCopiaSeguridad()
        IO.File.Copy(_rutaBaseDatos, _rutaBaseDatos & "." & _NombrePrograma & "_" & Format(Now, "yyyyMMdd_HHmmss") & ".bak", True)
    End Sub
End Class
End Namespace

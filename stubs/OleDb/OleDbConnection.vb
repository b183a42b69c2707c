' Stand-in for System.Data.OleDb.OleDbConnection (Access engine): opens the Data Source of an Access connection string as a SQLite file through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _cadena As String = ""
        Private _sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _cadena
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("La conexión está abierta; no se puede cambiar la cadena de conexión.")
                _cadena = If(value, "")
            End Set
        End Property

        ' The Data Source of the connection string, with "/" for "\" as the file is opened.
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim partes As New DbConnectionStringBuilder()
                partes.ConnectionString = _cadena
                Dim valor As Object = Nothing
                If partes.TryGetValue("Data Source", valor) Then Return CStr(valor).Replace("\"c, "/"c)
                Return ""
            End Get
        End Property

        ' The database file's name without its extension.
        Public Overrides ReadOnly Property Database As String
            Get
                Return Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                If _sqlite Is Nothing Then Throw New InvalidOperationException("La conexión está cerrada.")
                Return _sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _sqlite Is Nothing Then Return ConnectionState.Closed
                Return _sqlite.State
            End Get
        End Property

        ' The SQLite connection behind this one, Nothing while closed.
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return _sqlite
            End Get
        End Property

        ' A file that is not there fails to open, as under Access: SQLite must not create it.
        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("La conexión ya está abierta.")
            Cerrar()
            ' Only Data Source is taken from the connection string; Provider, password and the
            ' other keywords, which OleDbConnection hands to the provider, play no part here.
            Dim datos As New SqliteConnectionStringBuilder()
            datos.DataSource = DataSource
            datos.FailIfMissing = True
            Dim conexion As New SqliteConnection(datos.ToString())
            Try
                conexion.Open()
            Catch
                conexion.Dispose()
                Throw
            End Try
            _sqlite = conexion
        End Sub

        Public Overrides Sub Close()
            Cerrar()
        End Sub

        Private Sub Cerrar()
            If _sqlite Is Nothing Then Return
            _sqlite.Dispose()
            _sqlite = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If _sqlite Is Nothing Then Throw New InvalidOperationException("La conexión está cerrada.")
            ' The isolation level asked for is ignored here, while OleDbConnection passes it on to
            ' the provider.
            Return _sqlite.BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ' DbCommandBuilder reads DataSourceInformation: the Access provider marks parameters with
        ' "?" and has no named parameters, so GetInsertCommand(True) still writes "?".
        Public Overrides Function GetSchema(collectionName As String) As DataTable
            ' Only DataSourceInformation is answered, with three columns. Any other collection
            ' goes to DbConnection, which throws NotSupportedException, while OleDbConnection also
            ' lists tables, columns and its other schema collections.
            If Not String.Equals(collectionName, DbMetaDataCollectionNames.DataSourceInformation, StringComparison.OrdinalIgnoreCase) Then Return MyBase.GetSchema(collectionName)
            Dim tabla As New DataTable(DbMetaDataCollectionNames.DataSourceInformation)
            tabla.Columns.Add(DbMetaDataColumnNames.ParameterMarkerFormat, GetType(String))
            tabla.Columns.Add(DbMetaDataColumnNames.ParameterNameMaxLength, GetType(Integer))
            tabla.Columns.Add(DbMetaDataColumnNames.ParameterNamePattern, GetType(String))
            tabla.Rows.Add("?", 0, DBNull.Value)
            Return tabla
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Cerrar()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace

' Stand-in for System.Data.OleDb.OleDbCommand (Access engine): runs the given SQL on the SQLite file of its OleDbConnection, parameters bound by position.
Imports System.Data.Common
Imports System.Text
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _texto As String = ""
        Private _conexion As OleDbConnection
        Private _transaccion As DbTransaction
        Private ReadOnly _parametros As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _conexion = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _texto
            End Get
            Set(value As String)
                _texto = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType is stored but never read, so the text always runs as SQL; OleDbCommand opens
        ''' a table by name for TableDirect and calls a procedure for StoredProcedure.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _conexion
            End Get
            Set(value As OleDbConnection)
                _conexion = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _conexion
            End Get
            Set(value As DbConnection)
                _conexion = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parametros
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parametros
            End Get
        End Property

        ''' <summary>
        ''' The transaction is only stored and never compared with the connection's, while
        ''' OleDbCommand throws InvalidOperationException when the connection has a pending local
        ''' transaction that the command does not carry.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaccion
            End Get
            Set(value As DbTransaction)
                _transaccion = value
            End Set
        End Property

        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing in this stub, even without an open connection, whereas OleDbCommand
        ''' throws InvalidOperationException in that case.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using comando As SqliteCommand = ComandoSqlite()
                Return comando.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using comando As SqliteCommand = ComandoSqlite()
                Return comando.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim comando As SqliteCommand = ComandoSqlite()
            Try
                Return New OleDbDataReader(comando.ExecuteReader(behavior), comando)
            Catch
                comando.Dispose()
                Throw
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ' The SQL goes as written; only its parameter markers change. Access binds "?" and
        ' "@name" markers by position, in the order the values were added; SQLite gets them as
        ' @p0, @p1 … (a name used twice is one parameter, as in Access).
        Private Function ComandoSqlite() As SqliteCommand
            If _conexion Is Nothing OrElse _conexion.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("El comando necesita una conexión abierta y disponible.")
            End If
            Dim nombres As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim marcas As Integer = 0
            Dim sql As New StringBuilder()
            Dim i As Integer = 0
            While i < _texto.Length
                Dim c As Char = _texto(i)
                Select Case c
                    Case "'"c, """"c, "`"c, "["c
                        ' Literals and quoted names are copied untouched.
                        Dim fin As Integer = _texto.IndexOf(If(c = "["c, "]"c, c), i + 1)
                        If fin < 0 Then fin = _texto.Length - 1
                        sql.Append(_texto, i, fin - i + 1)
                        i = fin + 1
                    Case "?"c
                        sql.Append("@p" & marcas)
                        marcas += 1
                        i += 1
                    Case "@"c
                        Dim fin As Integer = i + 1
                        While fin < _texto.Length AndAlso (Char.IsLetterOrDigit(_texto(fin)) OrElse _texto(fin) = "_"c)
                            fin += 1
                        End While
                        Dim nombre As String = _texto.Substring(i, fin - i)
                        If Not nombres.ContainsKey(nombre) Then
                            nombres(nombre) = "@p" & marcas
                            marcas += 1
                        End If
                        sql.Append(nombres(nombre))
                        i = fin
                    Case Else
                        sql.Append(c)
                        i += 1
                End Select
            End While
            ' Too few values raise InvalidOperationException in this stub, while the Access
            ' provider reports the same message as an OleDbException.
            If marcas > _parametros.Count Then
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If

            Dim comando As New SqliteCommand(sql.ToString(), _conexion.Sqlite)
            comando.CommandTimeout = CommandTimeout
            For n As Integer = 0 To marcas - 1
                Dim p As New SqliteParameter("@p" & n)
                p.Value = If(_parametros(n).Value, DBNull.Value)
                comando.Parameters.Add(p)
            Next
            Return comando
        End Function

    End Class

End Namespace

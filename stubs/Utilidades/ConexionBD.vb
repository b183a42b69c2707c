' Stand-in for the suite's Utilidades.ConexionBD: runs SQL on an OleDb connection; a failing query gives an empty reader or 0 rows and is written to the trace.
Imports System.Data.OleDb

Namespace Utilidades
    Public Class ConexionBD

        Public ReadOnly _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Opens a new connection on the program's initial database.</summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim conexion As New OleDbConnection(CStr(New Global.Inicio.DatosIniciales().conexion))
            Try
                conexion.Open()
            Catch ex As Exception
                Trace.WriteLine("ConexionBD.AbrirConexion: " & ex.Message)
            End Try
            Return New ConexionBD(conexion)
        End Function

        ''' <summary>
        ''' "Crear conexión": the user picks a database file, which is written as datos.BaseDatos
        ''' in the initial database, the entry the start follows. True when it was written.
        ''' </summary>
        Public Shared Function crearCodex(ByVal conexion As OleDbConnection) As Boolean
            Dim dialogo As New OpenFileDialog With {
                .Title = "Seleccione la base de datos",
                .Filter = "Bases de datos Access (*.accdb;*.mdb)|*.accdb;*.mdb|Todos los archivos (*.*)|*.*",
                .InitialDirectory = Application.StartupPath,
                .RestoreDirectory = True}
            If dialogo.ShowDialog() <> DialogResult.OK OrElse dialogo.FileName = "" Then Return False
            If conexion IsNot Nothing AndAlso String.Equals(dialogo.FileName, conexion.DataSource, StringComparison.OrdinalIgnoreCase) Then
                MsgBox("La base de datos seleccionada ya es la conexión actual.", MsgBoxStyle.Exclamation)
                Return False
            End If

            Dim inicial As ConexionBD = AbrirConexion()
            inicial.Ejecutar("DELETE FROM datos WHERE nombre = 'BaseDatos'")
            Dim filas As Integer = inicial.Ejecutar("INSERT INTO datos (nombre, valor) VALUES ('BaseDatos', ?)", dialogo.FileName)
            inicial._conexion.Close()
            Return filas > 0
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Return Consulta(sql)
        End Function

        Public Function GrabacionBD(ByVal sentencia As String) As Integer
            Return Ejecutar(sentencia)
        End Function

        ''' <summary>valores: "campo = valor, campo2 = valor2," (or a plain value list).</summary>
        Public Sub Insert_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal texto As String, ByVal flag As Boolean, ByVal texto2 As String)
            Dim campos As New List(Of String)
            Dim datos As New List(Of String)
            For Each asignacion As String In Trocear(valores)
                Dim igual As Integer = FueraDeComillas(asignacion, "="c)
                If igual < 0 Then
                    ' No "campo = valor" pairs: the text is the value list itself.
                    Ejecutar("INSERT INTO " & tabla & " VALUES (" & valores.Trim().TrimEnd(","c) & ")")
                    Return
                End If
                campos.Add(asignacion.Substring(0, igual).Trim())
                datos.Add(asignacion.Substring(igual + 1).Trim())
            Next
            Ejecutar("INSERT INTO " & tabla & " (" & String.Join(", ", campos) & ") VALUES (" & String.Join(", ", datos) & ")")
        End Sub

        ''' <summary>asignaciones: "campo = valor, …" (or a whole UPDATE statement); condicion: the WHERE text.</summary>
        Public Sub Update_BD_Local(ByVal tabla As String, ByVal asignaciones As String, ByVal texto As String, ByVal flag As Boolean, ByVal condicion As String, ByVal flag2 As Boolean,
                                   Optional ByVal t7 As String = "", Optional ByVal t8 As String = "", Optional ByVal t9 As String = "", Optional ByVal n10 As Long = 0)
            If asignaciones.TrimStart().StartsWith("update ", StringComparison.OrdinalIgnoreCase) Then
                Ejecutar(asignaciones)
            Else
                Ejecutar("UPDATE " & tabla & " SET " & asignaciones.Trim().TrimEnd(","c) & Donde(condicion))
            End If
        End Sub

        Public Sub Delete_BD_Local(ByVal tabla As String, ByVal texto As String, ByVal flag As Boolean, ByVal condicion As String)
            Ejecutar("DELETE FROM " & tabla & Donde(condicion))
        End Sub

        ''' <summary>The reader's current row as a DataRow.</summary>
        Public Function DevolverDatarowFromDatatable(ByVal lector As DataTableReader) As DataRow
            Dim tabla As New DataTable
            For i As Integer = 0 To lector.FieldCount - 1
                tabla.Columns.Add(lector.GetName(i), lector.GetFieldType(i))
            Next
            Dim valores(lector.FieldCount - 1) As Object
            lector.GetValues(valores)
            Return tabla.Rows.Add(valores)
        End Function

        Friend Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTableReader
            Dim tabla As New DataTable
            Dim abierta As Boolean = Abrir()
            Try
                Dim adaptador As New OleDbDataAdapter(Comando(sql, valores))
                adaptador.Fill(tabla)
            Catch ex As Exception
                Trace.WriteLine("ConexionBD: " & ex.Message & " | " & sql)
                tabla = New DataTable
            Finally
                Cerrar(abierta)
            End Try
            Return tabla.CreateDataReader()
        End Function

        Friend Function Ejecutar(ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
            Dim abierta As Boolean = Abrir()
            Try
                Return Comando(sql, valores).ExecuteNonQuery()
            Catch ex As Exception
                Trace.WriteLine("ConexionBD: " & ex.Message & " | " & sql)
                Return 0
            Finally
                Cerrar(abierta)
            End Try
        End Function

        ''' <summary>First column of the first row; Nothing when there is none or the query fails.</summary>
        Friend Function Valor(ByVal sql As String, ByVal ParamArray valores() As Object) As Object
            Dim abierta As Boolean = Abrir()
            Try
                Return Comando(sql, valores).ExecuteScalar()
            Catch ex As Exception
                Trace.WriteLine("ConexionBD: " & ex.Message & " | " & sql)
                Return Nothing
            Finally
                Cerrar(abierta)
            End Try
        End Function

        Private Function Comando(ByVal sql As String, ByVal valores() As Object) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, _conexion)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd
        End Function

        ' Opens the connection when it is closed; True when this call opened it.
        Private Function Abrir() As Boolean
            Try
                If _conexion.State = ConnectionState.Closed Then
                    _conexion.Open()
                    Return True
                End If
            Catch ex As Exception
                Trace.WriteLine("ConexionBD: " & ex.Message)
            End Try
            Return False
        End Function

        Private Sub Cerrar(ByVal abierta As Boolean)
            If abierta Then _conexion.Close()
        End Sub

        Private Shared Function Donde(ByVal condicion As String) As String
            If condicion Is Nothing OrElse condicion.Trim() = "" Then Return ""
            Return " WHERE " & condicion
        End Function

        ' Splits on the commas that stand outside quotes and brackets; empty pieces are left out.
        Private Shared Function Trocear(ByVal texto As String) As List(Of String)
            Dim piezas As New List(Of String)
            Dim resto As String = texto
            Dim coma As Integer = FueraDeComillas(resto, ","c)
            While coma >= 0
                If resto.Substring(0, coma).Trim() <> "" Then piezas.Add(resto.Substring(0, coma))
                resto = resto.Substring(coma + 1)
                coma = FueraDeComillas(resto, ","c)
            End While
            If resto.Trim() <> "" Then piezas.Add(resto)
            Return piezas
        End Function

        ' Position of the first character c outside quotes and brackets, -1 when there is none.
        Private Shared Function FueraDeComillas(ByVal texto As String, ByVal c As Char) As Integer
            Dim comillas As Boolean = False
            Dim nivel As Integer = 0
            For i As Integer = 0 To texto.Length - 1
                Select Case texto(i)
                    Case "'"c
                        comillas = Not comillas
                    Case "("c
                        If Not comillas Then nivel += 1
                    Case ")"c
                        If Not comillas Then nivel -= 1
                    Case c
                        If Not comillas AndAlso nivel = 0 Then Return i
                End Select
            Next
            Return -1
        End Function

    End Class
End Namespace

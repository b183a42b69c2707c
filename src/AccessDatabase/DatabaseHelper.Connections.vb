' Provides shared-module helpers that test OleDb connections, write a settings record, and run
' batch passes over local tables. ResolveDescription picks a text from the string table, and the
' connection checks report success through flags read from PayloadReader.
' CanOpenSecondaryConnection leaves its connection open in ActiveConnection, which
' SaveSettingsRecord then uses and closes, so the check must run first. The sync and import
' routines read rows through Database.ConsultaBD_DataTableReader and send per-row statements
' through Database.Update_BD_Local or Database.Insert_BD_Local.
Imports System.Data.OleDb
Imports Utilidades

Namespace AccessDatabase
Partial Module DatabaseHelper

    ''' <summary>
    ''' Picks one of ten string-table texts when entry 732 contains entry 2037. Otherwise it builds
    ''' a text from entry 732, lowercased with LCase, placed between entries 71212 and 71241.
    ''' </summary>
    Public Function ResolveDescription() As String

        ' The gate uses containment but each Case uses equality, so a value that contains entry
        ' 2037 yet equals no Case leaves dev as "" and returns an empty string.
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(2037)) Then
            Dim dev As String = ""
            Select Case StringTable.ReadPrefixedString(732)
                Case StringTable.ReadPrefixedString(2037)
                    dev = StringTable.ReadPrefixedString(70854)
                Case StringTable.ReadPrefixedString(23908)
                    dev = StringTable.ReadPrefixedString(70887)
                Case StringTable.ReadPrefixedString(23723)
                    dev = StringTable.ReadPrefixedString(70924)
                Case StringTable.ReadPrefixedString(23605)
                    dev = StringTable.ReadPrefixedString(70961)
                Case StringTable.ReadPrefixedString(3960)
                    dev = StringTable.ReadPrefixedString(70994)
                Case StringTable.ReadPrefixedString(23985)
                    dev = StringTable.ReadPrefixedString(71029)
                Case StringTable.ReadPrefixedString(3985)
                    dev = StringTable.ReadPrefixedString(71064)
                Case StringTable.ReadPrefixedString(23829)
                    dev = StringTable.ReadPrefixedString(71105)
                Case StringTable.ReadPrefixedString(38600)
                    dev = StringTable.ReadPrefixedString(71142)
                Case StringTable.ReadPrefixedString(23672)
                    dev = StringTable.ReadPrefixedString(71179)
            End Select
            Return dev
        Else
            Return StringTable.ReadPrefixedString(71212) & LCase(StringTable.ReadPrefixedString(732)) & StringTable.ReadPrefixedString(71241)
        End If
    End Function

    ''' <summary>
    ''' Opens a throwaway connection from ConnectionString only to test it. The result starts as the
    ''' flag at 39652 and is replaced by the flag at 39656 if Open throws.
    ''' </summary>
    Public Function CanOpenConnection() As Boolean

        Dim correcto As Boolean = PayloadReader.ReadInt32(39652) <> 0
        Dim objconexion As OleDbConnection

        objconexion = New OleDbConnection(ConnectionString)

        Try
            objconexion.Open()
        Catch ex As Exception
            correcto = PayloadReader.ReadInt32(39656) <> 0
        End Try
        ' These calls sit after the Try, so the connection is released whether or not Open
        ' succeeded.
        objconexion.Close()
        objconexion.Dispose()

        Return correcto
    End Function

    ''' <summary>
    ''' Unlike CanOpenConnection, the opened connection is kept in ActiveConnection for later
    ''' callers. The connection string is string-table text wrapped around AppDirectory.
    ''' </summary>
    Public Function CanOpenSecondaryConnection() As Boolean

        Dim correcto As Boolean = PayloadReader.ReadInt32(39660) <> 0

        Dim conectionString As String = StringTable.ReadPrefixedString(525) & AppDirectory & StringTable.ReadPrefixedString(71250)

        ActiveConnection = New OleDbConnection(conectionString)

        Try
            ActiveConnection.Open()
        Catch ex As Exception
            correcto = PayloadReader.ReadInt32(39664) <> 0
        End Try

        Return correcto
    End Function

    ''' <summary>
    ''' Issues two statements on ActiveConnection through ConexionBD, the second embedding
    ''' BackupFileName and BackupDirectory, then closes ActiveConnection. ActiveConnection must
    ''' already be open, which CanOpenSecondaryConnection arranges.
    ''' </summary>
    Private Sub SaveSettingsRecord()
        Dim conec_INSERT As New ConexionBD(ActiveConnection)
        Dim REGISTRO As Integer
        REGISTRO = conec_INSERT.GrabacionBD(StringTable.ReadPrefixedString(71281))
        conec_INSERT.GrabacionBD(
        StringTable.ReadPrefixedString(71338) &
        BackupFileName &
        StringTable.ReadPrefixedString(33656) &
        BackupDirectory &
        StringTable.ReadPrefixedString(29312))
        ActiveConnection.Close()
    End Sub

    ''' <summary>
    ''' The result depends only on whether ExecuteScalar throws, not on the value it returns. The
    ''' flag at 64008 is used on success and the flag at 64012 on any exception. cCondicion fills
    ''' placeholder {0} of the format and actualizacion fills {1}.
    ''' </summary>
    Public Function RecordExists(ByVal actualizacion As String, cCondicion As String) As Boolean

        Dim dev As Boolean
        Dim consulta As String = String.Format(StringTable.ReadPrefixedString(165797), cCondicion, actualizacion)

        ' Runs on Database._conexion, not on this module's Connection or ActiveConnection, so that
        ' connection must already be open.
        Using command As New OleDbCommand(consulta, Database._conexion)
            Try
                command.ExecuteScalar()
                dev = PayloadReader.ReadInt32(64008) <> 0
            Catch ex As Exception
                dev = PayloadReader.ReadInt32(64012) <> 0
            End Try
        End Using

        Return dev
    End Function

    ''' <summary>
    ''' For each row, joins four columns into one string, reading DBNull as "". An update keyed on
    ''' the row's id is sent only when the joined length exceeds the threshold at 64020.
    ''' </summary>
    Public Sub SyncLocalDatabase2()
        Dim registro As String = ""
        Dim resultado As Long = PayloadReader.ReadInt32(64016)
        Dim consulta As String = StringTable.ReadPrefixedString(165856)
        Dim dtr As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        While dtr.Read
            ' IIf evaluates both branches, so the column is read even when it is DBNull. Only the
            ' chosen value is kept.
            Dim Visto As String = IIf(IsDBNull(dtr(StringTable.ReadPrefixedString(165907))), "", dtr(StringTable.ReadPrefixedString(165907)))
            Dim FechaF As String = IIf(IsDBNull(dtr(StringTable.ReadPrefixedString(165922))), "", dtr(StringTable.ReadPrefixedString(165922)))
            Dim NumC As String = IIf(IsDBNull(dtr(StringTable.ReadPrefixedString(165937))), "", dtr(StringTable.ReadPrefixedString(165937)))
            Dim CopiasR As String = IIf(IsDBNull(dtr(StringTable.ReadPrefixedString(165952))), "", dtr(StringTable.ReadPrefixedString(165952)))
            Dim datos As String = Visto & FechaF & NumC & CopiasR
            ' CLng throws if the id column is DBNull, which ends the loop before dtr.Close runs.
            Dim id As Long = CLng(dtr(StringTable.ReadPrefixedString(19871)))

            If datos.Length > PayloadReader.ReadInt32(64020) Then
                registro = StringTable.ReadPrefixedString(165967) & datos & StringTable.ReadPrefixedString(20006)
                Database.Update_BD_Local(StringTable.ReadPrefixedString(165998), _
                                          registro, _
                                          "", _
                                          PayloadReader.ReadInt32(64024) <> 0, _
                                          StringTable.ReadPrefixedString(166021) & CStr(id), _
                                          PayloadReader.ReadInt32(64028) <> 0, _
                                          "", _
                                          "", _
                                          "", _
                                          PayloadReader.ReadInt32(64032))
            End If
        End While

        dtr.Close()
    End Sub

    ''' <summary>
    ''' Writes each row's id back through an update on the table named by entry 133840. The id
    ''' appears both in the record text and in the condition built from entry 166114.
    ''' </summary>
    Public Sub SyncLocalIds()
        Dim registro As String = ""
        Dim resultado As Long = PayloadReader.ReadInt32(64036)
        Dim consulta As String = StringTable.ReadPrefixedString(166036)
        Dim dtr As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        While dtr.Read
            Dim id As Long = CLng(dtr(StringTable.ReadPrefixedString(105836)))
            registro = StringTable.ReadPrefixedString(166095) & CStr(id) & StringTable.ReadPrefixedString(20006)
            Database.Update_BD_Local(StringTable.ReadPrefixedString(133840), _
                                      registro, _
                                      "", _
                                      PayloadReader.ReadInt32(64040) <> 0, _
                                      StringTable.ReadPrefixedString(166114) & CStr(id), _
                                      PayloadReader.ReadInt32(64044) <> 0, _
                                      "", _
                                      "", _
                                      "", _
                                      PayloadReader.ReadInt32(64048))
        End While
        dtr.Close()
    End Sub

    ''' <summary>
    ''' Groups consecutive rows. Each row whose column 166260 equals the value at 64056 appends five
    ''' fragments to registro. The next non-matching row closes the group: it adds its own column
    ''' 32169 and pushes the text to registros, provided the text is longer than the threshold at
    ''' 64068. For example, rows A and B match and row C does not, giving one record with A's and
    ''' B's fragments plus C's column 32169. A group still open when the reader ends is not added.
    ''' </summary>
    Public Sub ImportLocalRecords()
        Dim registros As New List(Of String)
        Dim registro As String = ""
        Dim resultado As Long = PayloadReader.ReadInt32(64052)
        Dim consulta As String = StringTable.ReadPrefixedString(166139)
        Dim dtr As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        While dtr.Read
            If dtr(StringTable.ReadPrefixedString(166260)) = PayloadReader.ReadInt32(64056) Then
                registro = registro & StringTable.ReadPrefixedString(166285) & dtr(StringTable.ReadPrefixedString(32018)) & StringTable.ReadPrefixedString(20006)
                registro = registro & StringTable.ReadPrefixedString(166304) & dtr(StringTable.ReadPrefixedString(14037)) & StringTable.ReadPrefixedString(20006)
                registro = registro & StringTable.ReadPrefixedString(166317) & dtr(StringTable.ReadPrefixedString(32169)) & StringTable.ReadPrefixedString(20006)
                registro = registro & StringTable.ReadPrefixedString(166344) & dtr(StringTable.ReadPrefixedString(166260)) & StringTable.ReadPrefixedString(20006)
                registro = registro & StringTable.ReadPrefixedString(166371) & PayloadReader.ReadInt32(64064) & StringTable.ReadPrefixedString(20006)
            Else
                If registro.Length > PayloadReader.ReadInt32(64068) Then
                    registro = registro & StringTable.ReadPrefixedString(166384) & dtr(StringTable.ReadPrefixedString(32169)) & StringTable.ReadPrefixedString(20006)
                    registros.Add(registro)
                End If
                ' Resets the buffer on every non-matching row, so the next group starts empty even
                ' when the previous one was too short to keep.
                registro = ""
            End If
        End While
        dtr.Close()

        ' Inserts run only after the reader is closed, each record going to the table named by
        ' entry 166409.
        For Each linea As String In registros
            Database.Insert_BD_Local(StringTable.ReadPrefixedString(166409), linea, "", PayloadReader.ReadInt32(64072) <> 0, "")
        Next
    End Sub

    ''' <summary>
    ''' Executes a query built from ff and id on the module's Connection, using a command behavior
    ''' taken from PayloadReader. It returns one cell of the reader's schema table: the row at the
    ''' index from 64084, in the column named by entry 166480.
    ''' </summary>
    Private Function GetColumnSize(ByVal ff As String, ByVal id As String) As Long

        Dim command As New System.Data.OleDb.OleDbCommand
        Dim SchemaTable As System.Data.DataTable
        Dim dataReader As System.Data.OleDb.OleDbDataReader

        Dim row As System.Data.DataRow
        Dim column As System.Data.DataColumn

        Dim dev As Long = PayloadReader.ReadInt32(64076)

        command.Connection = Connection


        command.CommandText = StringTable.ReadPrefixedString(166452) + ff + StringTable.ReadPrefixedString(166467) + id

        dataReader = command.ExecuteReader(CType(PayloadReader.ReadInt32(64080), CommandBehavior))

        SchemaTable = dataReader.GetSchemaTable()
        row = SchemaTable.Rows(PayloadReader.ReadInt32(64084))
        column = SchemaTable.Columns(StringTable.ReadPrefixedString(166480))
        ' The cell converts implicitly to Long. A DBNull cell or a missing row throws here, before
        ' dataReader.Close runs.
        dev = row(column)

        dataReader.Close()

        Return dev

    End Function
End Module
End Namespace

' Startup routines that read a stored version value from the database and compare it with
' reference strings, then clean up local records, flag whether an update is required, save the
' screen's working size, insert one preset row, log two startup statements and run a backup. Each
' version query is built from the module's BackupDirectory and BackupFileName, and
' CheckUpdateRequired returns the module-level IsUpdateRequired flag. Every comparison option,
' threshold and boolean comes from PayloadReader lookups rather than literals.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports Utilidades.Cadenas
Imports Utilidades
Imports Utilidades.ListView
Imports Utilidades.CadenasGenerarCodigos

Namespace AccessDatabase
Partial Module DatabaseHelper
    ''' <summary>
    ''' Returns the lookup default unless the stripped stored version compares to the stripped
    ''' reference string with exactly the StrComp result held in the lookup (StrComp gives -1, 0 or
    ''' 1). If no row is read, storedVersion keeps its table default; a DBNull in the column makes
    ''' CStr throw.
    ''' </summary>
    Private Function CleanupLocalRecords() As Boolean
        Dim result As Boolean = PayloadReader.GetInt(39096) <> 0
        Dim storedVersion As String = StringTable.GetString2(67417)
        Dim query As String = StringTable.GetString2(67428) & BackupDirectory & BackupFileName & StringTable.GetString2(522)
        Dim reader As System.Data.DataTableReader = Database.ConsultaBD_DataTableReader(query)
        If reader.Read Then storedVersion = CStr(reader(StringTable.GetString2(67596)))
        reader.Close()
        ' VB Replace with a start position above 1 also drops the characters before that position,
        ' so the start values from the lookups shape both strings being compared.
        If StrComp(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39100), PayloadReader.GetInt(39104), CType(PayloadReader.GetInt(39108), CompareMethod)),
                   Replace(StringTable.GetString2(20657), StringTable.GetString2(9648), "", PayloadReader.GetInt(39112), PayloadReader.GetInt(39116), CType(PayloadReader.GetInt(39120), CompareMethod)),
                   If(PayloadReader.GetInt(39124) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.GetInt(39128) Then result = PayloadReader.GetInt(39132) <> 0
        ' The version is only parsed to a number when it is longer than the lookup threshold; the
        ' three branches differ only in which lookup values they use as limits.
        If storedVersion.Length > PayloadReader.GetInt(39140) Then
            If StringTable.GetString2(732).Contains(StringTable.GetString2(3095)) Then
                ' CDbl parses the text first so decimal versions are accepted, and CLng then
                ' rounds half to even: "12.5" becomes 12 and "13.5" becomes 14. Text that is not
                ' numeric raises a conversion error.
                Dim versionNumber As Long = CLng(CDbl(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39144), PayloadReader.GetInt(39148), CType(PayloadReader.GetInt(39152), CompareMethod))))
                If versionNumber < PayloadReader.GetInt(39156) Then Database.Delete_BD_Local(StringTable.GetString2(67611), "", PayloadReader.GetInt(39160) <> 0, "")
            ElseIf StringTable.GetString2(732).Contains(StringTable.GetString2(2037)) Then
                Dim versionNumber As Long = CLng(CDbl(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39164), PayloadReader.GetInt(39168), CType(PayloadReader.GetInt(39172), CompareMethod))))
                If versionNumber < PayloadReader.GetInt(39176) Then Database.Delete_BD_Local(StringTable.GetString2(67611), "", PayloadReader.GetInt(39180) <> 0, "")
            Else
                Dim versionNumber As Long = CLng(CDbl(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39184), PayloadReader.GetInt(39188), CType(PayloadReader.GetInt(39192), CompareMethod))))
                If versionNumber < PayloadReader.GetInt(39196) Then Database.Delete_BD_Local(StringTable.GetString2(67611), "", PayloadReader.GetInt(39200) <> 0, "")
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Reads the same version column, starting from an empty string, so a query with no rows
    ''' compares "" against the reference.
    ''' </summary>
    Private Function CheckUpdateRequired() As Boolean
        Dim storedVersion As String = ""
        Dim query As String = StringTable.GetString2(67628) & BackupDirectory & BackupFileName & StringTable.GetString2(522)
        Dim reader As System.Data.DataTableReader = Database.ConsultaBD_DataTableReader(query)
        If reader.Read Then storedVersion = CStr(reader(StringTable.GetString2(67596)))
        reader.Close()
        ' The reference string and its lookup limits are chosen by which marker the table string
        ' contains, with a final fallback branch.
        If StringTable.GetString2(732).Contains(StringTable.GetString2(3095)) Then
            ' IsUpdateRequired is assigned only when StrComp falls below the threshold; otherwise
            ' its earlier value is kept and returned, so this method never clears a flag set
            ' elsewhere.
            If StrComp(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39208), PayloadReader.GetInt(39212), CType(PayloadReader.GetInt(39216), CompareMethod)),
                       Replace(StringTable.GetString2(67798), StringTable.GetString2(9648), "", PayloadReader.GetInt(39220), PayloadReader.GetInt(39224), CType(PayloadReader.GetInt(39228), CompareMethod)),
                       If(PayloadReader.GetInt(39232) <> 0, CompareMethod.Text, CompareMethod.Binary)) < PayloadReader.GetInt(39236) Then IsUpdateRequired = PayloadReader.GetInt(39240) <> 0
        ElseIf StringTable.GetString2(732).Contains(StringTable.GetString2(2037)) Then
            If StrComp(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39244), PayloadReader.GetInt(39248), CType(PayloadReader.GetInt(39252), CompareMethod)),
                       Replace(StringTable.GetString2(67815), StringTable.GetString2(9648), "", PayloadReader.GetInt(39256), PayloadReader.GetInt(39260), CType(PayloadReader.GetInt(39264), CompareMethod)),
                       If(PayloadReader.GetInt(39268) <> 0, CompareMethod.Text, CompareMethod.Binary)) < PayloadReader.GetInt(39272) Then IsUpdateRequired = PayloadReader.GetInt(39276) <> 0
        Else
            If StrComp(Replace(storedVersion, StringTable.GetString2(9648), "", PayloadReader.GetInt(39280), PayloadReader.GetInt(39284), CType(PayloadReader.GetInt(39288), CompareMethod)),
                       Replace(StringTable.GetString2(67832), StringTable.GetString2(9648), "", PayloadReader.GetInt(39292), PayloadReader.GetInt(39296), CType(PayloadReader.GetInt(39300), CompareMethod)),
                       If(PayloadReader.GetInt(39304) <> 0, CompareMethod.Text, CompareMethod.Binary)) < PayloadReader.GetInt(39308) Then IsUpdateRequired = PayloadReader.GetInt(39312) <> 0
        End If
        Return IsUpdateRequired
    End Function
    'Grabamos el ancho y el alto del monitor
    Private Sub SaveScreenResolution()
        ' WorkingArea excludes taskbars and docked toolbars, so the stored width and height are
        ' the usable area of the primary screen, not its full resolution.
        Database.Update_BD_Local(StringTable.GetString2(67849),
                                 StringTable.GetString2(67884) & Screen.PrimaryScreen.WorkingArea.Width & StringTable.GetString2(67905) & Screen.PrimaryScreen.WorkingArea.Height & StringTable.GetString2(20006),
                                 "", PayloadReader.GetInt(39340) <> 0,
                                 StringTable.GetString2(20009) & BackupDirectory & BackupFileName & StringTable.GetString2(522),
                                 PayloadReader.GetInt(39344) <> 0, "", "", "", CLng(PayloadReader.GetInt(39348)))
    End Sub
    ''' <summary>
    ''' Inserts one row of preset values only when the count check matches the lookup value, so
    ''' repeated startups do not keep adding rows once the threshold is passed.
    ''' </summary>
    Private Sub RecordSystemInfo()
        Dim limitReached As Boolean = PayloadReader.GetInt(39352) <> 0
        Dim reader As System.Data.DataTableReader = Database.ConsultaBD_DataTableReader(StringTable.GetString2(67928))
        ' The column is read by ordinal and compared late-bound; with no row returned,
        ' limitReached keeps its lookup default.
        If reader.Read Then limitReached = reader(PayloadReader.GetInt(39356)) > PayloadReader.GetInt(39360)
        If If(limitReached, 1, 0) = PayloadReader.GetInt(39368) Then
            Database.GrabacionBD(StringTable.GetString2(68015))
            Dim table As New System.Data.DataTable
            ' The adapter uses the module's shared connection; the command builder derives the
            ' insert command from this select.
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter(StringTable.GetString2(68060), Database._conexion)
            Dim builder As New System.Data.OleDb.OleDbCommandBuilder(adapter)
            adapter.InsertCommand = builder.GetInsertCommand(PayloadReader.GetInt(39372) <> 0)
            ' Fill loads the table's schema, which NewRow needs in order to create a row with the
            ' right columns.
            adapter.Fill(table)
            Dim row As System.Data.DataRow = table.NewRow
            reader = Database.ConsultaBD_DataTableReader(StringTable.GetString2(68109))
            ' IIf evaluates both branches; a null value leaves the column empty, otherwise the
            ' suffix from the table is appended.
            If reader.Read Then row(StringTable.GetString2(69147)) = IIf(IsDBNull(reader(StringTable.GetString2(19434))), "", reader(StringTable.GetString2(19434)) & StringTable.GetString2(69168))
            row(StringTable.GetString2(69173)) = StringTable.GetString2(69192)
            row(StringTable.GetString2(32018)) = StringTable.GetString2(19088)
            row(StringTable.GetString2(69219)) = StringTable.GetString2(69234)
            row(StringTable.GetString2(69251)) = StringTable.GetString2(69272)
            row(StringTable.GetString2(69293)) = StringTable.GetString2(69324)
            row(StringTable.GetString2(69333)) = StringTable.GetString2(69354)
            row(StringTable.GetString2(69375)) = PayloadReader.GetInt(39376)
            row(StringTable.GetString2(69400)) = PayloadReader.GetInt(39380)
            row(StringTable.GetString2(69437)) = StringTable.GetString2(69456)
            row(StringTable.GetString2(69485)) = StringTable.GetString2(69522)
            row(StringTable.GetString2(69561)) = StringTable.GetString2(69576)
            row(StringTable.GetString2(69631)) = ""
            row(StringTable.GetString2(69662)) = StringTable.GetString2(69679)
            row(StringTable.GetString2(69686)) = StringTable.GetString2(69709)
            row(StringTable.GetString2(69732)) = StringTable.GetString2(69751)
            row(StringTable.GetString2(69762)) = StringTable.GetString2(69773)
            row(StringTable.GetString2(69784)) = StringTable.GetString2(69805)
            row(StringTable.GetString2(69816)) = StringTable.GetString2(69831)
            row(StringTable.GetString2(69846)) = StringTable.GetString2(69859)
            row(StringTable.GetString2(69872)) = StringTable.GetString2(69895)
            row(StringTable.GetString2(69912)) = StringTable.GetString2(69921)
            row(StringTable.GetString2(69930)) = StringTable.GetString2(69941)
            row(StringTable.GetString2(69952)) = PayloadReader.GetInt(39384)
            row(StringTable.GetString2(69983)) = PayloadReader.GetInt(39388)
            row(StringTable.GetString2(70002)) = PayloadReader.GetInt(39392)
            row(StringTable.GetString2(70037)) = PayloadReader.GetInt(39396)
            row(StringTable.GetString2(70068)) = PayloadReader.GetInt(39400)
            row(StringTable.GetString2(70113)) = PayloadReader.GetInt(39404)
            row(StringTable.GetString2(70164)) = StringTable.GetString2(70197)
            ' Rows loaded by Fill are unchanged, so Update sends only this added row through the
            ' generated insert command.
            table.Rows.Add(row)
            adapter.Update(table)
            ' Table, builder and adapter are disposed after the update.
            table.Dispose()
            builder.Dispose()
            adapter.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Runs two fixed statements in order through GrabacionBD.
    ''' </summary>
    Private Sub RecordStartupEvents()
        Database.GrabacionBD(StringTable.GetString2(70218))
        Database.GrabacionBD(StringTable.GetString2(70348))
    End Sub
    ''' <summary>
    ''' Delegates to the caller's backup object, so the backup uses whatever state that instance
    ''' already holds.
    ''' </summary>
    Private Sub RunBackup(backup As Inicio.CopiaSeguridad)
        backup.HacerCopiaSeguridad()
    End Sub
End Module
End Namespace

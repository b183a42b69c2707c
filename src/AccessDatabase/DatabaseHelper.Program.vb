' Three unrelated helpers live here. The first lets the user pick a database file and, if its path
' differs from the current connection's data source, opens a second connection from
' InitialData.conexion and passes one or two table strings to Utilidades.ConexionBD.GrabacionBD,
' reporting True only when that work finishes. The second detects whether another process with the
' same process name is running. The third maps a text read from StringTable onto another
' StringTable text through a fixed table of pairs.
Namespace AccessDatabase
    Partial Module DatabaseHelper
        '@Parametros: Objeto conexion
        '@Funcion: SelectDatabaseFile
        '@Valor devuelto: booleano "true" si se ha cambiado la base de datos
        Friend Function SelectDatabaseFile(ByVal currentConnection As OleDb.OleDbConnection) As Boolean
            ' Stays False when the dialog is cancelled, the name is empty, the same file is chosen
            ' or any step throws; it becomes True only after both possible GrabacionBD calls and
            ' Close succeed.
            Dim changed As Boolean = False
            ' FilterIndex is 1-based, so 1 selects the first filter pair; RestoreDirectory puts
            ' the process's current directory back after the dialog closes.
            Dim dialog As New OpenFileDialog With {
                    .Title = StringTable.ReadPrefixedString(167874),
                    .InitialDirectory = AppDirectory,
                    .Filter = StringTable.ReadPrefixedString(167951),
                    .FilterIndex = 1,
                    .RestoreDirectory = True
                }
            If (dialog.ShowDialog() = DialogResult.OK) Then
                Try
                    Dim fileName As String
                    fileName = dialog.FileName
                    If (fileName.Length > 0) Then
                        ' currentConnection is only read here for its DataSource; it is never
                        ' opened, closed or reassigned by this function.
                        Dim conexion As String = currentConnection.DataSource
                        ' Built from a table prefix plus the chosen path so it can be compared
                        ' further down with the stored connection text in InitialData.conexion.
                        Dim newConnectionText As String = (StringTable.ReadPrefixedString(525) & fileName)
                        ' Both sides are lowercased, so paths differing only in letter case count
                        ' as the same file and take the warning branch.
                        If (conexion.ToLower <> fileName.ToLower) Then
                            ' A new connection is built from InitialData.conexion rather than from
                            ' currentConnection; CStr converts whatever that value holds into the
                            ' connection string.
                            Dim connection As New OleDb.OleDbConnection(CStr(InitialData.conexion))
                            ' If Open throws, the Catch shows the message and the function returns
                            ' False.
                            connection.Open()
                            Dim conexionbd As New Utilidades.ConexionBD(connection)
                            ' This first GrabacionBD call runs on every file change, before the
                            ' comparison that decides on the second call.
                            conexionbd.GrabacionBD(StringTable.ReadPrefixedString(6880))
                            ' Example: if InitialData.conexion already equals prefix plus the
                            ' chosen path, ignoring case, only the first GrabacionBD call runs.
                            If (InitialData.conexion.ToString.ToLower <> newConnectionText.ToLower) Then
                                ' The chosen path is inserted between two table strings to form
                                ' the text passed to GrabacionBD.
                                conexionbd.GrabacionBD(StringTable.ReadPrefixedString(168036) & fileName & StringTable.ReadPrefixedString(29312))
                            End If
                            connection.Close()
                            changed = True
                        Else
                            ' Reached when the chosen path matches the current data source;
                            ' nothing is written and False is returned.
                            MsgBox(StringTable.ReadPrefixedString(168170), MsgBoxStyle.Exclamation, StringTable.ReadPrefixedString(6688))
                        End If
                    End If
                Catch exception As Exception
                    ' The shown text is a table prefix followed by the exception's message;
                    ' changed keeps whatever value it had, False in every throwing path.
                    MessageBox.Show(StringTable.ReadPrefixedString(168370) & exception.Message)
                End Try
            End If
            Return changed
        End Function

        '@Mira si el programa esta corriendo 2 veces
        '@Parametros: ninguno
        '@Funcion: IsAlreadyRunning
        '@Objetivo: Control instancias ejecucion programa
        '@Variables a las que llama: ninguna
        '@Valor devuelto: booleano "false" o "true"
        Friend Function IsAlreadyRunning() As Boolean
            ' UBound is the element count minus one, so it exceeds 0 only when at least two
            ' processes share this process name. With two it is 1 and the function returns True;
            ' with one it is 0 and the function returns False.
            If (UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0) Then
                Return True
            Else
                Return False
            End If
        End Function
        '@Parametros: ninguno
        '@Funcion: GetProgramName
        '@Valor devuelto: String
        Friend Function GetProgramName() As String
            ' The starting value is table entry 732, which is also the text compared in one of the
            ' Case arms further down.
            Dim value As String = StringTable.ReadPrefixedString(732)

            ' Cases are tested top to bottom and the first equal string wins, compared under the
            ' file's Option Compare setting; if none matches, value is returned unchanged.
            Select Case value
                Case StringTable.ReadPrefixedString(23908)
                    value = StringTable.ReadPrefixedString(55957)
                Case StringTable.ReadPrefixedString(2037)
                    value = StringTable.ReadPrefixedString(56020)
                Case StringTable.ReadPrefixedString(23723)
                    value = StringTable.ReadPrefixedString(56057)
                Case StringTable.ReadPrefixedString(23605)
                    value = StringTable.ReadPrefixedString(56098)
                Case StringTable.ReadPrefixedString(3960)
                    value = StringTable.ReadPrefixedString(56169)
                Case StringTable.ReadPrefixedString(23985)
                    value = StringTable.ReadPrefixedString(56210)
                Case StringTable.ReadPrefixedString(3985)
                    value = StringTable.ReadPrefixedString(56269)
                Case StringTable.ReadPrefixedString(23672)
                    value = StringTable.ReadPrefixedString(56310)
                Case StringTable.ReadPrefixedString(24179)
                    value = StringTable.ReadPrefixedString(56371)
                Case StringTable.ReadPrefixedString(24039)
                    value = StringTable.ReadPrefixedString(168477)
                Case StringTable.ReadPrefixedString(38600)
                    value = StringTable.ReadPrefixedString(56467)
                Case StringTable.ReadPrefixedString(23829)
                    value = StringTable.ReadPrefixedString(56510)
                Case StringTable.ReadPrefixedString(24106)
                    value = StringTable.ReadPrefixedString(168534)
                Case StringTable.ReadPrefixedString(23935)
                    value = StringTable.ReadPrefixedString(56594)
                Case StringTable.ReadPrefixedString(23750)
                    value = StringTable.ReadPrefixedString(56649)
                Case StringTable.ReadPrefixedString(23628)
                    value = StringTable.ReadPrefixedString(168595)
                Case StringTable.ReadPrefixedString(3896)
                    value = StringTable.ReadPrefixedString(56745)
                Case StringTable.ReadPrefixedString(24010)
                    value = StringTable.ReadPrefixedString(56778)
                Case StringTable.ReadPrefixedString(3925)
                    value = StringTable.ReadPrefixedString(56829)
                ' Given the same string for the same number, this arm matches the starting value
                ' unless an earlier Case string equals that same text.
                Case StringTable.ReadPrefixedString(732)
                    value = StringTable.ReadPrefixedString(56862)
                Case StringTable.ReadPrefixedString(24215)
                    value = StringTable.ReadPrefixedString(56915)
                Case StringTable.ReadPrefixedString(24079)
                    value = StringTable.ReadPrefixedString(168646)
                Case StringTable.ReadPrefixedString(38627)
                    value = StringTable.ReadPrefixedString(56995)
                Case StringTable.ReadPrefixedString(23856)
                    value = StringTable.ReadPrefixedString(57030)
                Case StringTable.ReadPrefixedString(24150)
                    value = StringTable.ReadPrefixedString(168703)
                Case StringTable.ReadPrefixedString(38583)
                    value = StringTable.ReadPrefixedString(57098)
                Case StringTable.ReadPrefixedString(23802)
                    value = StringTable.ReadPrefixedString(57117)
            End Select

            ' Returns either the mapped text from the matching arm or the unchanged starting text.
            Return value
        End Function

    End Module

End Namespace

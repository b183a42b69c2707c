Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Globalization
Imports System.Data.OleDb

Namespace AccessDatabase
Partial Module DatabaseHelper

    Public Const IsTestMode As Boolean = False
    Public Const VersionText = "26.11.01"
    Public Const BuildNumber = 73
    Public Const ClinicCode = "GRATICLINICAS"
    Public AppDirectory As String = Application.StartupPath
    Public AppUserId As Integer = PayloadReader.ReadInt32(66060)

    Public StatusText As String = ""
    Public StoredDatabasePath As String = ""

    ' This machine's id: disk id (BackupDirectory) followed by processor id (BackupFileName).
    ' MachineIdPart3 holds the computer name.
    Public BackupDirectory As String
    Public BackupFileName As String
    Public MachineIdPart3 As String

    Public InitialVariables As New Utilidades.VariablesIniciales
    Public IsUpdateRequired As Boolean = PayloadReader.ReadInt32(66064) <> 0
    Private InitialData As New Inicio.DatosIniciales
    Private ConnectionString As String = InitialData.conexion
    Public Connection As OleDbConnection
    Private ActiveConnection As OleDbConnection
    Private Database As Utilidades.ConexionBD

    Public StartTime As DateTime
    Public InstallLogged As Boolean = PayloadReader.ReadInt32(66068) <> 0
    Public InstallTag As String = ""
    Private LastReportDate As String = ""
    Public BackgroundThread As Thread
    Public ReminderThread As Thread

    Public IsReminderEnabled As Boolean = PayloadReader.ReadInt32(66072) <> 0
    Public IntervalHours As Double = PayloadReader.ReadDouble(66076)

    Private LastSentStatus As String = ""
    Private ReminderSender As ServicioCorreos.EnviarRecordatorios
    Friend WithEvents mThreadCarga As Thread

#Region "Tablas Locales"

    Public Function GetClinicName() As String

        Dim lDescripcion As String = "clinicas"
        ' The table name is built from BackupDirectory and BackupFileName, so both must be set
        ' before this runs. In VB a Nothing part joins as empty text.
        Dim lQuery As String = "Select cab_Descripcion FROM FIC_CABECERA_" & BackupDirectory & BackupFileName & " WHERE cab_Id = 0"
        Dim lDtR As DataTableReader

        lDtR = Database.ConsultaBD_DataTableReader(lQuery)
        If lDtR.Read Then
            ' IIf evaluates both branches. A NULL description falls back to "clinicas", and so
            ' does a missing row.
            lDescripcion = IIf(IsDBNull(lDtR.Item("cab_Descripcion")), "clinicas", lDtR.Item("cab_Descripcion"))
        End If
        lDtR.Close()

        Return lDescripcion

    End Function
    Public Function GetLocalDbVersion() As Long

        Dim valor As Long = 0

        Dim lDtR As DataTableReader = Database.ConsultaBD_DataTableReader("SELECT mov_bd2Numero FROM MOVIM_T01 WHERE mov_Codigo = '0100000000000000'")

        If lDtR.Read Then
            ' IIf always evaluates the fallback call, even when the column has a value. With no
            ' matching row, the result stays 0.
            valor = IIf(IsDBNull(lDtR.Item("mov_bd2Numero")), StringTable.ReadPrefixedString(9105), lDtR.Item("mov_bd2Numero"))
        End If
        lDtR.Close()

        Return valor

    End Function

    Public Function GetRemoteDbVersion() As Long

        Dim valor As Long = 0

        Dim lDtR As DataTableReader = Database.ConsultaBD_DataTableReader("SELECT mov_bd2Numero FROM MOVIM_T01 WHERE mov_Codigo = '0200000000000000'")

        If lDtR.Read Then
            valor = IIf(IsDBNull(lDtR.Item("mov_bd2Numero")), StringTable.ReadPrefixedString(9105), lDtR.Item("mov_bd2Numero"))
        End If
        lDtR.Close()

        Return valor

    End Function

#End Region

    ''' <summary>
    ''' Writes a non-negative integer of at most 7 digits, returning False instead of throwing. For
    ''' example, -5 or 10000000 returns False and leaves the file unchanged.
    ''' </summary>
    Public Function WriteIntToFile(pRuta As String, pValor As Integer) As Boolean
        Try
            Dim ContenidoNuevo As String = pValor.ToString(CultureInfo.InvariantCulture)
            If Regex.IsMatch(ContenidoNuevo, "^\d{1,7}$") = False Then Return False

            Dim lDirectorio = Path.GetDirectoryName(pRuta)
            If (String.IsNullOrEmpty(lDirectorio) = False AndAlso Directory.Exists(lDirectorio) = False) Then
                Directory.CreateDirectory(lDirectorio)
            End If

            ' The target is replaced only after the temporary file is fully written. Between the
            ' delete and the move the target is briefly absent, and a read in that gap returns
            ' False.
            Dim lArchivoTemporal As String = pRuta & ".tmp"
            File.WriteAllText(lArchivoTemporal, ContenidoNuevo, System.Text.Encoding.ASCII)

            If File.Exists(pRuta) Then File.Delete(pRuta)
            File.Move(lArchivoTemporal, pRuta)

            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The file must hold 1 to 7 digits, ignoring surrounding whitespace. When the file is missing,
    ''' unreadable or malformed, the method returns False and pValor keeps its prior value.
    ''' </summary>
    Public Function TryReadIntFromFile(pRuta As String, ByRef pValor As Integer) As Boolean
        Try
            If File.Exists(pRuta) = False Then Return False

            Dim ContenidoArchivo As String = File.ReadAllText(pRuta,
                                System.Text.Encoding.ASCII).Trim()

            ' The pattern guarantees the value fits in an Integer, so TryParse succeeds here.
            If Regex.IsMatch(ContenidoArchivo, "^\d{1,7}$") = True Then
                Return Integer.TryParse(ContenidoArchivo, Globalization.NumberStyles.Integer,
                                        CultureInfo.InvariantCulture, pValor)
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The stored version only ever moves upward. A marker value lower than or equal to the
    ''' database value is ignored, as is a missing or unreadable marker file.
    ''' </summary>
    Public Sub SyncLocalDatabase()

        Dim VersionBD As Long = PayloadReader.ReadInt32(38904)

        If TryReadIntFromFile(Application.StartupPath & StringTable.ReadPrefixedString(65730), VersionBD) Then
            If VersionBD > GetLocalDbVersion() Then

                Database.Update_BD_Local("MOVIM_T01",
                        "mov_bd2Numero = " & CStr(VersionBD) & StringTable.ReadPrefixedString(20006),
                        "", PayloadReader.ReadInt32(38908) <> 0, "mov_Codigo = '0100000000000000'",
                        PayloadReader.ReadInt32(38912) <> 0, "", "", "", CLng(PayloadReader.ReadInt32(38916)))
            End If
        End If

    End Sub

    Public Sub SyncRemoteDatabase()

        Dim VersionBD As Long = PayloadReader.ReadInt32(38920)

        ' The remote version uses its own marker file and its own movement code, separate from the
        ' local one.
        If TryReadIntFromFile(Application.StartupPath & "\CajaO.bak", VersionBD) Then
            If VersionBD > GetRemoteDbVersion() Then

                Database.Update_BD_Local(StringTable.ReadPrefixedString(66723),
                        "mov_bd2Numero = " & CStr(VersionBD) & StringTable.ReadPrefixedString(20006),
                        "", PayloadReader.ReadInt32(38924) <> 0, "mov_Codigo = '0200000000000000'",
                        PayloadReader.ReadInt32(38928) <> 0, "", "", "", CLng(PayloadReader.ReadInt32(38932)))

            End If
        End If

    End Sub


    Public Function CheckDatabaseReady(Optional forzar As Boolean = False) As Boolean

        CheckDatabaseReady = PayloadReader.ReadInt32(38936) <> 0

        ' Configuration flag 28 is compared against the exact text "SI".
        Dim lDtR As DataTableReader = Database.ConsultaBD_DataTableReader("SELECT con_Valor FROM FIC_CONFIG WHERE con_Id = 28")
        If lDtR.Read Then
            If lDtR.Item("con_Valor") = "SI" Then
                CheckDatabaseReady = PayloadReader.ReadInt32(38944) <> 0
            Else
                CheckDatabaseReady = PayloadReader.ReadInt32(38948) <> 0
            End If
        Else
            ' When the flag row is absent, a default is written, so later calls find the row.
            CheckDatabaseReady = PayloadReader.ReadInt32(38952) <> 0
            Database.GrabacionBD(StringTable.ReadPrefixedString(30588))
        End If

        lDtR.Close()

    End Function

    Friend Function GetUserName() As String

        GetUserName = ""

        ' This uses MachineIdPart3 as the table suffix, not BackupFileName, so it can read a
        ' different table than GetClinicName.
        Dim lQuery As String = "SELECT cab_Descripcion FROM FIC_CABECERA_" & BackupDirectory & MachineIdPart3 & " WHERE cab_Id = 0"
        Dim lDtR As DataTableReader = Database.ConsultaBD_DataTableReader(lQuery)

        If lDtR.Read Then
            If IsDBNull(lDtR.Item(StringTable.ReadPrefixedString(14431))) = False Then GetUserName = lDtR.Item(StringTable.ReadPrefixedString(14431))
        End If

        lDtR.Close()

    End Function

    Public Sub DeleteTempFile()

        ' Errors are swallowed so that a locked or protected file does not stop startup.
        Dim lValidaciFile As String = Application.StartupPath & "\ajuste.bak"

        If File.Exists(lValidaciFile) Then
            Try
                File.Delete(lValidaciFile)
            Catch ex As Exception
            End Try
        End If

    End Sub

    Public Function CheckSecondaryDatabaseReady() As Boolean

        CheckSecondaryDatabaseReady = PayloadReader.ReadInt32(38968) <> 0

        ' This follows the same pattern as CheckDatabaseReady, but for flag 30.
        Dim lDtR As DataTableReader = Database.ConsultaBD_DataTableReader("SELECT con_Valor FROM FIC_CONFIG WHERE con_Id = 30")

        If lDtR.Read Then
            If lDtR.Item("con_Valor") = "SI" Then
                CheckSecondaryDatabaseReady = PayloadReader.ReadInt32(38976) <> 0
            Else
                CheckSecondaryDatabaseReady = PayloadReader.ReadInt32(38980) <> 0
            End If
        Else
            CheckSecondaryDatabaseReady = PayloadReader.ReadInt32(38984) <> 0
            Database.GrabacionBD(StringTable.ReadPrefixedString(30878))
        End If

        lDtR.Close()

    End Function

    Public Sub CheckWeeklyBackup()

        If (StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(31057)) _
                Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(4035)) _
                Or PayloadReader.ReadInt32(38988) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(23781)) _
                Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(4016))) Then
            RunWeeklyBackup()
        End If

    End Sub

    Public Sub RunWeeklyBackup()


        ' This only acts on one weekday. The update has no WHERE clause, so it rewrites Session
        ' for every user row, using yyyy-MM-dd text.
        If DateTime.Now.DayOfWeek = PayloadReader.ReadInt32(38992) Then
            Dim lFormato As String = "yyyy-MM-dd"
            Database.GrabacionBD("Update USUARIOS Set Session = '" & Format(DateTime.Now.AddYears(PayloadReader.ReadInt32(38996)), lFormato) & "'")
        End If

    End Sub

    Public Sub CleanupLocalData()
        Dim lFile As String = Application.StartupPath & "\Caja.accdb"

        ' DeleteFile is not guarded here. If it throws, the row deletions below do not run.
        If File.Exists(lFile) Then My.Computer.FileSystem.DeleteFile(lFile)

        Database.Delete_BD_Local(StringTable.ReadPrefixedString(67193), "", PayloadReader.ReadInt32(39000) <> 0, StringTable.ReadPrefixedString(67250))

        Database.Delete_BD_Local(StringTable.ReadPrefixedString(67329), "", PayloadReader.ReadInt32(39004) <> 0, StringTable.ReadPrefixedString(67384))

    End Sub

    Private Sub ReleaseResources()

        Dim lActivo As Boolean = PayloadReader.ReadInt32(39092) <> 0

    End Sub

End Module

End Namespace

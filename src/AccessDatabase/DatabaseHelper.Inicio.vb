Imports System.IO
Imports System.Data.OleDb

Namespace AccessDatabase
Partial Module DatabaseHelper

    ' Palabra del tipo de programa con la que se arranca: ninguna (clínica), TPV o PELLARIX.
    Public TPV_Manterimiento As String = ""
    ''' <summary>
    ''' Read once when the module initializes, from the same string-table entry that
    ''' ResolveDescription and GetHelpPage test.
    ''' </summary>
    Public nombreEmpresa As String = StringTable.ReadPrefixedString(732)
    ''' <summary>
    ''' LogoFileExists joins this to the relative "Logo\..." path, so the trailing separator is
    ''' needed.
    ''' </summary>
    Public dirImagenes As String = AppDirectory & "\"
    Public NumeroInstalacion As String = VersionText

    ''' <summary>
    ''' LeerIdentificadores must run before the splash forms are built, because they take
    ''' BackupDirectory and BackupFileName.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        ' Only the first argument is kept. CrearSplash and CrearPrincipal both choose their form
        ' by it.
        If args.Length > 0 Then TPV_Manterimiento = args(0)

        If IsAlreadyRunning() = True Then End
        DeleteTempFile()
        LeerIdentificadores()

        Dim conectando As New Inicio.frm_ConectandoBD
        conectando.Show()
        ' If the trial connection fails, the access-engine form runs and End stops the process, so
        ' Conectar is never reached.
        If CanOpenConnection() = False Then
            conectando.cerrar()
            Application.Run(New Inicio.frmAccesEngine)
            End
        End If
        ' Must run before TareasInicio, whose tasks use Connection and Database.
        Conectar()
        conectando.cerrar()

        TareasInicio()

        Dim splash As Form = CrearSplash()
        splash.Show()
        ' DoEvents lets the splash paint while the main form is built. "cerrar" is called
        ' late-bound because Form declares no such member.
        Application.DoEvents()
        Dim principal As Form = CrearPrincipal()
        CallByName(splash, "cerrar", CallType.Method)
        Application.Run(principal)
    End Sub

    Friend Sub LeerIdentificadores()
        BackupDirectory = InitialVariables.Codis()
        BackupFileName = InitialVariables.localizarProcesador("")
        MachineIdPart3 = Environment.MachineName
        RegistrationHelper.FileSuffix = MachineIdPart3
        StartTime = Now
    End Sub

    Friend Sub Conectar()
        Connection = New OleDbConnection(ConnectionString)
        Connection.Open()
        ' OpenConnection may swap Connection for one built from the stored path, so Database is
        ' wrapped again afterwards around the current connection.
        Database = New Utilidades.ConexionBD(Connection)
        OpenConnection()
        Database = New Utilidades.ConexionBD(Connection)
        StatusText = Connection.Database
    End Sub

    Friend Sub TareasInicio()
        SyncLocalDatabase()
        SyncRemoteDatabase()
        CheckUpdateRequired()
        CleanupLocalRecords()
        SaveScreenResolution()
        RecordSystemInfo()
        RecordStartupEvents()
        LoadInstallLog()
        ' Reads InstallLogged and InstallTag, so it must follow LoadInstallLog.
        WriteInstallMarker()
        RunBackup(New Inicio.CopiaSeguridad(Connection, InitialData.Tipo_Programa))
        CheckWeeklyBackup()
    End Sub

    Friend Function CrearSplash() As Form
        ' Matching ignores case here, but CrearPrincipal tests for an exact "". So "pellarix"
        ' gives the PELLARIX splash and frm_PrincipalTPV.
        If TPV_Manterimiento.ToUpper() = "TPV" Then Return New Inicio.frm_SplashTPV(Connection, BackupDirectory, BackupFileName)
        If TPV_Manterimiento.ToUpper() = "PELLARIX" Then Return New Inicio.frm_SplashPELLARIX(Connection, BackupDirectory, BackupFileName)
        Return New Inicio.frm_Splash(Connection, BackupDirectory, BackupFileName)
    End Function

    Friend Function CrearPrincipal() As Form
        If TPV_Manterimiento = "" Then Return New Inicio.frm_Principal()
        Return New Inicio.frm_PrincipalTPV()
    End Function

    ''' <summary>
    ''' Registro de entrada en el programa: usuario (0 si no hay) y si entró sin contraseña.
    ''' </summary>
    Public Sub WriteAuditEntry(ByVal acceso As Utilidades.ConexionBD, ByVal usuario As Integer, ByVal sinContrasena As Boolean)
        Dim comando As New OleDbCommand("INSERT INTO auditoria_accesos (usuario, fecha, sin_contrasena, equipo) VALUES (?, ?, ?, ?)", acceso._conexion)
        ' OleDb binds "?" parameters by position, so the AddWithValue order must follow the column
        ' list.
        comando.Parameters.AddWithValue("?", usuario)
        comando.Parameters.AddWithValue("?", Now)
        comando.Parameters.AddWithValue("?", sinContrasena)
        comando.Parameters.AddWithValue("?", BackupDirectory & BackupFileName)
        comando.ExecuteNonQuery()
    End Sub

    Public Sub WriteDiagnosticsFile(ByVal acceso As Utilidades.ConexionBD)
        ' WriteAllLines replaces any earlier diagnostics file instead of appending.
        File.WriteAllLines(AppDirectory & "\diagnostico.txt", {
            "Version=" & VersionText & "." & BuildNumber,
            "BaseDatos=" & acceso._conexion.DataSource,
            "Equipo=" & BackupDirectory & BackupFileName,
            "Pantalla=" & Screen.PrimaryScreen.WorkingArea.Width & "x" & Screen.PrimaryScreen.WorkingArea.Height,
            "Fecha=" & Now})
    End Sub

End Module
End Namespace

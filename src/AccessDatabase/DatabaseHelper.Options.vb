' Reads settings from the Access database and acts on them: it reconnects to the database path
' stored in the datos table, turns a server code into a text, reads a ticket option, checks for a
' logo file and writes timestamped marker files. OpenConnection queries through the current
' Connection and may replace it together with ConnectionString. LoadInstallLog fills InstallLogged
' and InstallTag from the newest log row, and WriteInstallMarker decides from those two values, so
' LoadInstallLog has to run first. GetLogoPath supplies the relative path that LogoFileExists
' probes, and TryCreateFile creates the marker files.
Imports System.IO
Imports System.Data.OleDb


Namespace AccessDatabase
Partial Module DatabaseHelper

#Region " Declaraciones "

#End Region

#Region " Control de la BD "

    ''' <summary>
    ''' The stored path is read through the existing Connection, so that connection must already
    ''' work. A new connection is built only when the path gives a different connection string.
    ''' </summary>
    Private Sub OpenConnection()
        Dim objConexionBD As Utilidades.ConexionBD

        objConexionBD = New Utilidades.ConexionBD(Connection)

        Dim dtrRS As DataTableReader
        dtrRS = objConexionBD.ConsultaBD_DataTableReader("select valor from datos where nombre='BaseDatos'")

        Dim strBD As String
        If dtrRS.Read() = True Then
            strBD = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dtrRS("valor") & ";Jet OLEDB:Database Password='DB_PASSWORD_PLACEHOLDER'"
            StoredDatabasePath = dtrRS("valor")

            ' This parses as (strBD = ConnectionString) = False, ignoring case, so the branch runs
            ' only when the strings differ. An unchanged path keeps the connection that is already
            ' open.
            If strBD.ToLower() = ConnectionString.ToLower() = False Then
                ' The old connection is closed before the variable is replaced, so it is not left
                ' open with no reference.
                Connection.Close()
                ConnectionString = strBD

                Connection = New OleDbConnection(ConnectionString)

                Try
                    Connection.Open()
                Catch ex As Exception
                    ' By this point ConnectionString and Connection already hold the new values,
                    ' even though the new connection failed to open.
                    Dim respuesta As MsgBoxResult = MsgBox(ex.Message & vbCrLf & vbCrLf & "Puede existir un problema de conexión por red. Intente realizar de nuevo la misma acción." & vbCrLf & vbCrLf &
                                  "Si el problema persiste, salga del programa y vuelva a acceder a él.", MsgBoxStyle.Critical, ObjectHolder.State)

                    ' When TPV_Manterimiento contains "Manter", the TPV variant of the warning
                    ' form is shown. Both forms receive the connection string that failed.
                    If TPV_Manterimiento.Contains("Manter") Then
                        Dim frmAvisoConexion As New Inicio.frm_AvisoConexionTPV(ConnectionString)
                        frmAvisoConexion.ShowDialog()
                    Else
                        Dim frmAvisoConexion As New Inicio.frm_AvisoConexion(ConnectionString)
                        frmAvisoConexion.ShowDialog()
                    End If

                    dtrRS.Close()
                    Exit Sub
                End Try
            End If

        End If

        ' If no row has nombre 'BaseDatos', nothing changes and the reader is only closed.
        dtrRS.Close()
    End Sub

#End Region

#Region " Licencia Programa "

    ''' <summary>
    ''' Returns True as soon as datosGenerales has at least one row. The currentLicense value itself
    ''' is never inspected.
    ''' </summary>
    Private Function CheckFeatureFlag() As Boolean

        CheckFeatureFlag = False

        Dim dtrRS As DataTableReader

        dtrRS = Database.ConsultaBD_DataTableReader("select currentLicense from datosGenerales")

        If dtrRS.Read() = True Then
            CheckFeatureFlag = True
        End If

        dtrRS.Dispose()

    End Function

#End Region

#Region " Define Servidor "

    ''' <summary>
    ''' Example: 1 gives "Caja_TPV", but gives "Agenda" when TPV_Manterimiento contains "Manter" or
    ''' "Graba", whatever HasValidTrialDate returns. 2 and 3 both give "Configuración", 4 gives
    ''' "Restaurante", and 8 or any unlisted code such as 5 gives "Mantenimiento".
    ''' </summary>
    Function GetStatusText(ByVal intServidor As Integer) As String

        Dim miServidor As String

        Select Case intServidor
            Case 0
                miServidor = "Caja"
            Case 1
                miServidor = "Caja_TPV"

                If TPV_Manterimiento.Contains("Manter") Or TPV_Manterimiento.Contains("Graba") Then
                    miServidor = "Agenda"
                    Dim clase As New LicenseChecker(TPV_Manterimiento, Connection, BackupDirectory, BackupFileName)
                    If clase.HasValidTrialDate() = True Then
                        miServidor = "Agenda"
                    End If
                End If
            Case 2
                miServidor = "Configuración"
            Case 3
                miServidor = "Configuración"
            Case 4
                miServidor = "Restaurante"
            Case 8
                miServidor = "Mantenimiento"
                If TPV_Manterimiento.Contains("Graba") Then
                    miServidor = "Mantenimiento"
                End If
            Case Else
                miServidor = "Mantenimiento"
        End Select

        GetStatusText = miServidor

    End Function

#End Region

#Region " Opciones "

    ''' <summary>
    ''' Only code 1 reads the ProcesaTickets row. Any other code, or a missing row, returns False.
    ''' Boolean.Parse accepts "True" or "False" in any case and throws on other text.
    ''' </summary>
    Public Function GetBoolSetting(ByVal intCifrado As Integer) As Boolean

        GetBoolSetting = False

        Select Case intCifrado
            Case 1

                Dim strSQL As String

                Dim dr As DataTableReader

                strSQL = "select valor from datos where nombre='ProcesaTickets'"

                dr = Database.ConsultaBD_DataTableReader(strSQL)

                If dr.Read = True Then

                    GetBoolSetting = Boolean.Parse(dr("VALOR"))

                End If
                dr.Close()

        End Select

    End Function

#End Region

#Region " Conexión remota "

    ''' <summary>
    ''' Returns True only when the version table holds a row with id 1. The constant that is
    ''' selected is never read.
    ''' </summary>
    Friend Function HasRecords() As Boolean

        Dim dtrRS As DataTableReader
        dtrRS = Database.ConsultaBD_DataTableReader("select false from [version] where id=1")
        If dtrRS.Read() Then
            dtrRS.Close()
            Return True
        Else
            dtrRS.Close()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Three paths are tried in order, and the first file found returns True. For example, with
    ''' TPV_Manterimiento "Caja_TPV" it checks dirImagenes &amp; "Logo\logotpv.jpg", then
    ''' AppDirectory &amp; "Logo\logotpv.jpg", then AppDirectory &amp; ".jpg".
    ''' </summary>
    Friend Function LogoFileExists() As Boolean

        LogoFileExists = False

        Dim strArchivo As String
        strArchivo = GetLogoPath()

        If File.Exists(dirImagenes & strArchivo) = True Then
            LogoFileExists = True
        ElseIf File.Exists(AppDirectory & strArchivo) = True Then
            LogoFileExists = True
        ElseIf File.Exists(AppDirectory & ".jpg") = True Then
            LogoFileExists = True
        End If

    End Function

    ''' <summary>
    ''' Función para dar la ruta destino del logo que se va a subir.
    ''' Los logos se llamarán logo.extensión o logotpv.extensión
    ''' </summary>
    ''' <returns>Ruta destino para subir el logo</returns>
    Private Function GetLogoPath() As String
        ' Example: "Caja_Textil" and "Caja_TPV" both give "Logo\logotpv.jpg". Any other value
        ' gives "Logo\logo.jpg". The path is relative and has no leading separator, so callers
        ' prefix a directory ending in one.
        GetLogoPath = ""

        Dim strNombreLogo As String = "logo"

        Select Case TPV_Manterimiento
            Case "Caja_Textil"
                strNombreLogo = "logotpv"
            Case "Caja_TPV"
                strNombreLogo = "logotpv"
            Case Else
                strNombreLogo = "logo"
        End Select

        GetLogoPath = "Logo\" & strNombreLogo & ".jpg"

    End Function

#End Region

#Region " Redimensionar "

    Friend Function IsResizeAllowed(ByVal objReducir As Utilidades.Redimensionar, ByVal strRutaDestinoLocal As String) As Boolean
        IsResizeAllowed = False
    End Function

#End Region

#Region " Número orden actualizaciones "

    ''' <summary>
    ''' Only the first row is used, which is the one with the highest numero_instalacion. Item(2)
    ''' and Item(3) are the third and fourth columns. A null or empty Item(2) sets InstallLogged
    ''' True with an empty tag. "SIS_Instalacion" or "DB_Instalacion" also sets it True and takes
    ''' the tag from Item(3). An empty table leaves the reset values.
    ''' </summary>
    Public Sub LoadInstallLog()

        InstallTag = ""
        InstallLogged = False

        Dim dtrRS As DataTableReader

        dtrRS = Database.ConsultaBD_DataTableReader("select * from actualizacion_logs order by numero_instalacion desc")

        If dtrRS.Read Then
            If IsDBNull(dtrRS.Item(2)) Then
                InstallLogged = True
                InstallTag = ""
            Else
                ' Any other non-empty value in column 2 leaves InstallLogged False and InstallTag
                ' empty.
                If dtrRS.Item(2) = "" Then
                    InstallLogged = True
                    InstallTag = ""
                End If
                If dtrRS.Item(2) = "SIS_Instalacion" Then
                    InstallLogged = True
                    InstallTag = dtrRS.Item(3)
                End If
                If dtrRS.Item(2) = "DB_Instalacion" Then
                    InstallLogged = True
                    InstallTag = dtrRS.Item(3)
                End If

            End If
        End If
        dtrRS.Close()
    End Sub

#End Region


    ''' <summary>
    ''' The name is built as "aviso_txt_&lt;tag&gt;.txt", then the yyMMdd date, then ".txt", then
    ''' the HHmmss time. Example: tag "X" on day 5 of month 3 at 9:04:30 gives "aviso_txt_x.txt" +
    ''' yy0305 + ".txt090430".
    ''' </summary>
    Public Sub WriteInstallMarker()

        Dim archivoGuarda As Integer
        archivoGuarda = FreeFile()

        Dim archivo As String

        Dim intHora As String = DateTime.Now.Hour
        Dim intMin As String = DateTime.Now.Minute
        Dim intSeg As String = DateTime.Now.Second

        ' Each part is padded to two digits, so hour 7 becomes "07" and the name always has
        ' fixed-width fields.
        If Len(intHora) = 1 Then
            intHora = "0" & intHora
        End If

        If Len(intMin) = 1 Then
            intMin = "0" & intMin
        End If

        If Len(intSeg) = 1 Then
            intSeg = "0" & intSeg
        End If


        ' Substring(2, 2) keeps the last two digits of a four-digit year.
        Dim anio As String = DateTime.Now.Year.ToString.Substring(2, 2)

        Dim mes As String
        Dim dia As String

        mes = DateTime.Now.Month
        dia = DateTime.Now.Day

        If mes.Length = 1 Then
            mes = "0" & mes
        End If

        If dia.Length = 1 Then
            dia = "0" & dia
        End If

        ' With a logged install, a marker is written only when InstallTag equals NumeroInstalacion
        ' and the top level of AppDirectory holds exactly one .txt file.
        If (InstallLogged = True) Then

            If (InstallTag = NumeroInstalacion) Then
                If My.Computer.FileSystem.GetFiles(AppDirectory, FileIO.SearchOption.SearchTopLevelOnly, "*.txt").Count = 1 Then

                    archivo = AppDirectory & "\aviso_txt_" & LCase(InstallTag) & ".txt"

                    archivo = archivo & anio & mes & dia & ".txt"

                    archivo = archivo & intHora & intMin & intSeg

                    ' The result is not acted on, so a failed create simply leaves no marker.
                    If TryCreateFile(archivo) = True Then
                    End If
                End If
            End If

        Else
            ' When nothing is logged, InstallTag is empty after LoadInstallLog, so this looks for
            ' exactly one file named "aviso_txt_.txt".
            If My.Computer.FileSystem.GetFiles(AppDirectory, FileIO.SearchOption.SearchTopLevelOnly, "aviso_txt_" & LCase(InstallTag) & ".txt").Count = 1 Then
                archivo = AppDirectory & "\aviso_txt_" & LCase(InstallTag) & ".txt"

                archivo = archivo & anio & mes & dia & ".txt"

                archivo = archivo & intHora & intMin & intSeg

                If TryCreateFile(archivo) = True Then
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' File.Create makes an empty file, or truncates one that already exists, and it is closed at
    ''' once. Any exception, such as a missing directory or denied access, returns False.
    ''' </summary>
    Function TryCreateFile(ByVal archivo As String) As Boolean

        TryCreateFile = True

        Try
            Dim fs As FileStream = File.Create(archivo)
            fs.Close()
        Catch ex As Exception
            TryCreateFile = False
        End Try

    End Function

End Module
End Namespace

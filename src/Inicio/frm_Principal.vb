' This is the main window, which checks its start-up state, lays itself out and shows the
' invoicing, audio and QR controls. The constructor sets up the shared database object
' (_database), runs LicenseChecker.CheckLicense, and then sizes and colours the form through
' _resizer and _colorizer. The Load handler then builds _utilities and compares _utilities.GoTo10
' with a string based on the current day, closing the form if they differ. It goes on to lay out
' the controls and either asks for a password or writes an audit entry. Finally it shows a
' one-time banner, picks the VeriFactu or TicketBai button from paramvariables rows, and draws the
' QR image.
Imports System.IO
Imports Utilidades
Imports ThoughtWorks.QRCode.Codec
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Packed ARGB value used as the QR background in GenerarQR; the four reads supply alpha, red,
    ''' green and blue, in the order Color.FromArgb takes them.
    ''' </summary>
    Private _qrBackColorArgb As Integer = Color.FromArgb(PayloadReader.ReadInt32(20436), PayloadReader.ReadInt32(20440), PayloadReader.ReadInt32(20444), PayloadReader.ReadInt32(20448)).ToArgb()
    Private _qrForeColorArgb As Integer = Color.FromArgb(PayloadReader.ReadInt32(20452), PayloadReader.ReadInt32(20456), PayloadReader.ReadInt32(20460), PayloadReader.ReadInt32(20464)).ToArgb()
    Private _defaultCustomerCode As String = ""
    Private _picBannerLeft As New PictureBox
    Private _picBannerRight As New PictureBox
    Private _currentLanguage As String = ""
    Private _elapsedMilliseconds As Integer = PayloadReader.ReadInt32(20468)
    Private _bannerText As String = ""
    Private _commercialName As String = ""
    ''' <summary>
    ''' Holds the same table string that both TieneActivado methods compare the valorsino column
    ''' against.
    ''' </summary>
    Dim pedirempleadocaja As String = StringTable.ReadPrefixedString(30583)

    Public Sub New()
        _database = New Utilidades.ConexionBD(DatabaseHelper.Connection) ' identificamos la conexión a la Base de Datos
        InitializeComponent()
        CargarDatosTipoPrograma()

        Dim avisoPromoMini_1 As New LicenseChecker(StringTable.ReadPrefixedString(732), DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        avisoPromoMini_1.CheckLicense()
        ' _resizer must exist before the ObtenerDimensiones and CambiarTamaño calls below.
        _resizer = New Redimensionar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)

        ' Realizar los colores de los LABEL que se van a utilizar para las TARJETAS DE CLIENTES
        _colorizer = New Colorear(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, "ME" + Me.Name)
        ' The colorizer key is "ME" followed by the form name, so a form named frm_Principal reads
        ' its colours under "MEfrm_Principal".
        ColorearME()

        ' Establecer las propiedades actuales del Sistema
        _resizer.ObtenerDimensiones(_formWidth, _formHeight)
        ' The last argument is a flag read from the payload; any non-zero value passes True.
        _resizer.CambiarTamaño(Me, Width, Height, _formWidth, _formHeight, PayloadReader.ReadInt32(20472) <> 0)
        ' The size after resizing becomes the new stored base dimensions.
        _formWidth = Width
        _formHeight = Height
        InitializeLanguage()
    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' _utilities is created here rather than in the constructor, so GoTo10, ObtenerTipoLic and
        ' ObtenerEscala are only available once Load has started.
        _utilities = New Utilidades.Utilidades1(_database, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, StringTable.ReadPrefixedString(732), DatabaseHelper.AppDirectory) ' identificamos la conexión a la Base de Datos
        ' Both branches compare GoTo10 with the day of the month plus a value plus two characters
        ' of the program-name string. Substring(1,2) takes the characters at indexes 1 and 2, and
        ' it throws if the string is shorter than three characters.
        If DatabaseHelper.StatusText.Length > PayloadReader.ReadInt32(16788) Then    ' si de verdad tenemos un nombre de BD, vamos
            If _utilities.GoTo10 <> String.Concat(CStr(Date.Now.Day), DatabaseHelper.BackupDirectory, StringTable.ReadPrefixedString(732).Substring(1, 2)) Then
                ' Close does not leave this handler, so the steps below still run.
                Me.Close()
            End If  ' obtenemos detalle cuando el día de la Fecha del Sistema
        Else
            ' This branch uses the characters at indexes 4 and 5 and needs a program-name string
            ' of at least six characters.
            If _utilities.GoTo10 <> String.Concat(CStr(Date.Now.Day), DatabaseHelper.InitialVariables.Codis(), StringTable.ReadPrefixedString(732).Substring(4, 2)) Then
                Me.Close()
            End If ' Obtenemos detalle cuando el día de la Fecha del Sistema
        End If

        lbldiseñonuevo.Visible = PayloadReader.ReadInt32(16824) <> 0
        lbldiseñonuevo.Width = PayloadReader.ReadInt32(16828)
        lbldiseñonuevo.Height = PayloadReader.ReadInt32(16832)
        lbldiseñonuevo.Left = PayloadReader.ReadInt32(16836)
        lbldiseñonuevo.Top = PayloadReader.ReadInt32(16840)

        ' Depends on _colorizer, which the constructor created.
        CargarAudios()

        lblIdioma.Text = _connectionInfo
        LoadStartupData()
        ApplyMenuAccess()
        CargarAdmin()
        ' PedirPassword may dispose the form, so the check stops Load from touching disposed
        ' controls.
        If DatabaseHelper.GetBoolSetting(_utilities.ObtenerTipoLic) Then
            PedirPassword()
            If IsDisposed Then Exit Sub
        Else
            DatabaseHelper.WriteAuditEntry(_database, DatabaseHelper.AppUserId, True)

        End If

        ' The window title is the start year placed between two table strings.
        Me.Text = String.Concat(StringTable.ReadPrefixedString(30226), CStr(DatabaseHelper.StartTime.Year), StringTable.ReadPrefixedString(30281))
        lblPrograma.Text = StringTable.ReadPrefixedString(732)
        ' Inserts a space after the colon, so "VERSIÓN :X" becomes "VERSIÓN : X".
        lblVersion.Text = lblVersion.Text.Replace("VERSIÓN :", "VERSIÓN : ")
        If DatabaseHelper.CheckActivation() Then
            ' The button colour shows the activation result: Honeydew when active, Pink when not.
            Button1.BackColor = Color.Honeydew
        Else
            Button1.BackColor = Color.Pink
        End If
        lblIDAzure.Text = DatabaseHelper.ReadLicenseInfo()
        WindowState = FormWindowState.Maximized


        ' The banner file is deleted on reading, so a banner appears on one start only.
        Dim txtBanner As String = ReadAndDeleteStartupMessage()
        If Len(txtBanner) > 0 Then
            ' PadLeft(1) turns an empty _bannerText into a single space, so "" plus "Oferta" gives "
            ' Oferta".
            _bannerText = String.Concat(_bannerText.PadLeft(1, " "), txtBanner)
            lblBanner.Visible = True
            TmrBanner.Enabled = True
        End If


        TieneActivadoTicketbai()  ' averiguamos si el sistema tiene instalado TicketBai
        _hasVeriFactu = TieneActivadoVeriFactu()
        ' TieneActivadoTicketbai must run first, because it sets _avisoLimiteMostrado, which the
        ' TicketBai branch below reads.
        If LCase(_commercialName) = StringTable.ReadPrefixedString(30324) Then _hasVeriFactu = True
        ' VeriFactu takes priority over TicketBai; a commercial name that matches the table string
        ' forces VeriFactu even when its parameter is off.
        If _hasVeriFactu Then
            ' tiene Facturación Verifactu
            cmdFacturaE.Visible = True
            cmdFacturaE.Text = "VeriFactu"
            cmdClinicas.Visible = True
        Else
            If _avisoLimiteMostrado Then
                cmdFacturaE.Visible = True
                cmdFacturaE.Text = "TicketBai"
                cmdClinicas.Visible = True
            End If
        End If
        ' Any other commercial name shows cmdFacturaE even when neither system is active, and the
        ' button keeps its designer text in that case.
        If LCase(_commercialName) <> StringTable.ReadPrefixedString(30324) Then
            cmdFacturaE.Visible = True
        End If
        bt_controlhorario.Top = cmdClinicas.Top
        bt_controlhorario.Left = btAcercaDe.Left
        GenerarQR()

        ' The scale dialog needs both a scale above 100 (for example 125) and a true result from
        ' TryIncrementCounter.
        If _utilities.ObtenerEscala > 100 Then
            If DatabaseHelper.TryIncrementCounter(_database) Then
                Dim frmEscala As New Utilidades.frmEscala
                frmEscala.ShowDialog()
            End If
        End If
        DatabaseHelper.WriteDiagnosticsFile(_database)
    End Sub

    ''' <summary>
    ''' Returns True only when the parameter row exists and its valorsino equals the table string.
    ''' If the row is missing, the method returns False and runs a write statement through
    ''' GrabacionBD; the initial True is overwritten on every path.
    ''' </summary>
    Public Function TieneActivadoVeriFactu() As Boolean
        Dim activado As Boolean = True
        Dim Consulta As Data.DataTableReader = _database.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(30447))
        If Consulta.Read Then
            If Consulta.Item("valorsino") = StringTable.ReadPrefixedString(30583) Then
                ' existe el parámetro
                activado = True
            Else
                activado = False
            End If
        Else
            activado = False
            _database.GrabacionBD(StringTable.ReadPrefixedString(30588))
        End If
        ' The reader is closed on both paths before the result is returned.
        Consulta.Close()
        Return activado
    End Function


    ''' <summary>
    ''' Gives the eleven audio players one shared bar colour and places each one directly to the
    ''' right of its label. For example, a label at Left 10 with Width 120 puts its player at Left
    ''' 130, on the same Top.
    ''' </summary>
    Public Sub CargarAudios()
        ' para poner UNA UNICA DEFINICION DE COLOR DE BOTÓN en TODOS los botones de descarga
        LocucionVozMini1.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini2.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini3.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini4.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini5.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini6.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini7.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini8.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini9.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini10.ColorFondoBoton = _colorizer.ObtenerColor_Barras
        LocucionVozMini11.ColorFondoBoton = _colorizer.ObtenerColor_Barras

        LocucionVozMini1.Left = lblAudio1.Left + lblAudio1.Width
        LocucionVozMini1.Top = lblAudio1.Top
        LocucionVozMini2.Left = lblAudio2.Left + lblAudio2.Width
        LocucionVozMini2.Top = lblAudio2.Top
        LocucionVozMini3.Left = lblAudio3.Left + lblAudio3.Width
        LocucionVozMini3.Top = lblAudio3.Top
        LocucionVozMini4.Left = lblAudio4.Left + lblAudio4.Width
        LocucionVozMini4.Top = lblAudio4.Top
        LocucionVozMini5.Left = lblAudio5.Left + lblAudio5.Width
        LocucionVozMini5.Top = lblAudio5.Top
        LocucionVozMini6.Left = lblAudio6.Left + lblAudio6.Width
        LocucionVozMini6.Top = lblAudio6.Top
        LocucionVozMini7.Left = lblAudio7.Left + lblAudio7.Width
        LocucionVozMini7.Top = lblAudio7.Top
        LocucionVozMini8.Left = lblAudio8.Left + lblAudio8.Width
        LocucionVozMini8.Top = lblAudio8.Top
        LocucionVozMini9.Left = lblAudio9.Left + lblAudio9.Width
        LocucionVozMini9.Top = lblAudio9.Top
        LocucionVozMini10.Left = lblAudio10.Left + lblAudio10.Width
        LocucionVozMini10.Top = lblAudio10.Top
        LocucionVozMini11.Left = lblAudio11.Left + lblAudio11.Width
        LocucionVozMini11.Top = lblAudio11.Top


    End Sub

    ''' <summary>
    ''' Follows the same pattern as TieneActivadoVeriFactu, but stores the result in
    ''' _avisoLimiteMostrado instead of returning it, which the Load handler reads afterwards.
    ''' </summary>
    Public Sub TieneActivadoTicketbai()
        Dim Consulta As Data.DataTableReader = _database.ConsultaBD_DataTableReader("select * from paramvariables WHERE nombrevariable='ACTIVADO_TICKETBAI'")
        If Consulta.Read Then
            If Consulta.Item("valorsino") = StringTable.ReadPrefixedString(30583) Then
                ' existe el parámetro
                _avisoLimiteMostrado = True
            Else
                _avisoLimiteMostrado = False
            End If
        Else
            _avisoLimiteMostrado = False
            _database.GrabacionBD(StringTable.ReadPrefixedString(30878))
        End If
        Consulta.Close()

    End Sub


    ''' <summary>
    ''' Encodes a fixed text at scale 8 and version 23, using the colours from the two ARGB fields.
    ''' </summary>
    Public Sub GenerarQR()
        Dim qrtext As String = "hola"
        Dim qrencoded As QRCodeEncoder = New QRCodeEncoder()
        qrencoded.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.ALPHA_NUMERIC
        qrencoded.QRCodeScale = 8
        qrencoded.QRCodeVersion = 23
        qrencoded.QRCodeBackgroundColor = Drawing.Color.FromArgb(_qrBackColorArgb)
        qrencoded.QRCodeForegroundColor = Drawing.Color.FromArgb(_qrForeColorArgb)
        Try
            imgQrSolver.Image = qrencoded.Encode(qrtext, System.Text.Encoding.UTF8)
            ' Puts the QR image just left of cmd_Salir: with cmd_Salir.Left 900 and an image Width
            ' 200, the image Left becomes 700.
            imgQrSolver.Left = cmd_Salir.Left - imgQrSolver.Width
            imgQrSolver.Top = cmd_Salir.Top
        Catch ex As Exception
            ' On an encoding failure a message box appears, and the image and its position stay as
            ' they were.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the contents of banner.txt in the startup folder and deletes the file, or returns an
    ''' empty string when the file is absent.
    ''' </summary>
    Private Function ReadAndDeleteStartupMessage() As String
        Dim texto As String = ""
        Dim NombreArch As String = String.Concat(Application.StartupPath, "\" & "banner.txt")
        If File.Exists(NombreArch) Then
            texto = File.ReadAllText(NombreArch)
            Kill(NombreArch)
        End If
        Return texto
    End Function

    Private Sub LayoutMarquee()
        ' Hides frMarquesina and gives it the same size as cmd_Ayuda.
        frMarquesina.Visible = False
        frMarquesina.Size = cmd_Ayuda.Size
        cmd_Ayuda.Location = New Point(0, 0)


        ' The four buttons share one spot just below cmd_Ayuda (y equals cmd_Ayuda.Height), so
        ' they overlap each other.
        cmdTipoRegistro.Location = New Point(0, cmd_Ayuda.Height)
        cmd_Terminal.Location = cmdTipoRegistro.Location
        cmd_usuario.Location = cmdTipoRegistro.Location
        cmd_Hora.Location = cmdTipoRegistro.Location

        ' Marks cmd_Ayuda as the active panel after the layout.
        _activePanel = cmd_Ayuda

    End Sub
End Class

End Namespace

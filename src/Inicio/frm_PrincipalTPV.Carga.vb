' Runs the start-up sequence of the main point-of-sale form. HandleFormLoad drives every step in a
' fixed order: it checks the license and may close the form, lays out and colors controls, and may
' ask for a password. It then sets the help link and loads a one-shot banner from a text file.
' Next it reads two feature flags from the database, draws a QR image and may show a scale dialog.
' Helpers store results in shared fields such as _isLoaded, _hasVeriFactu, _bannerText and
' _elapsedSeconds, which later steps in HandleFormLoad read, so moving a call can change what
' those steps see.
Imports Utilidades
Imports System.IO
Imports ThoughtWorks.QRCode.Codec
Imports AccessDatabase
Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits Form

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' _licenseHelper is built first because the license comparison, ObtenerTipoLic and
        ' ObtenerEscala below all go through it.
        _licenseHelper = New Utilidades.Utilidades1(_dbConnection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, StringTable.ReadPrefixedString(732), Application.StartupPath)

        ' The string that GoTo10 must return is the current day of the month followed by either
        ' the backup directory or Codis(), then a substring of the same identifier string passed
        ' to the helper. The backup directory is used when StatusText is longer than the
        ' threshold, otherwise Codis(). On day 7, for example, the expected value begins with "7".
        ' Any other return closes the form.
        If DatabaseHelper.StatusText.Length > PayloadReader.ReadInt32(26436) Then
            If _licenseHelper.GoTo10() <> DateTime.Now.Day & DatabaseHelper.BackupDirectory & StringTable.ReadPrefixedString(732).Substring(PayloadReader.ReadInt32(26440), PayloadReader.ReadInt32(26444)) Then
                Me.Close()
            End If
        Else
            If _licenseHelper.GoTo10() <> DateTime.Now.Day & DatabaseHelper.InitialVariables.Codis() & StringTable.ReadPrefixedString(732).Substring(PayloadReader.ReadInt32(26456), PayloadReader.ReadInt32(26460)) Then
                Me.Close()
            End If
        End If

        lbldiseñonuevo.Visible = CBool(PayloadReader.ReadInt32(26472))
        lbldiseñonuevo.Width = PayloadReader.ReadInt32(26476)
        lbldiseñonuevo.Height = PayloadReader.ReadInt32(26480)
        ' Places lbldiseñonuevo directly to the right of lblInfoPrograma, top-aligned with it.
        lbldiseñonuevo.Left = (lblInfoPrograma.Left + lblInfoPrograma.Width)
        lbldiseñonuevo.Top = (lblInfoPrograma.Top)

        CargarAudios()

        RefreshLicenseInfo()

        ' The license type from _licenseHelper selects a boolean setting that decides whether a
        ' password is asked. PedirPassword can close the form, so the IsDisposed check stops the
        ' rest of the load from touching a disposed form.
        If DatabaseHelper.GetBoolSetting(_licenseHelper.ObtenerTipoLic()) Then
            PedirPassword()
            If IsDisposed Then Exit Sub
        Else
            ' Without a password prompt, a fixed name is shown and the audit entry is written for
            ' DatabaseHelper.AppUserId.
            lblNomUsuario.Text = StringTable.ReadPrefixedString(19071)
            DatabaseHelper.WriteAuditEntry(_dbConnection, DatabaseHelper.AppUserId, CBool(PayloadReader.ReadInt32(26484))) 'Grabacion de BD de login sin contraseña

        End If

        ApplyLabelColors()

        AlignLicensePanels()

        TiposLicencias()

        AdjustButtonLayout()


        WindowState = PayloadReader.ReadInt32(26488)
        Me.BackColor = _colorer.ObtenerColor_Barras
        Dim RutaAyuda As String = StringTable.ReadPrefixedString(47674)
        ' For identifiers containing this marker, a fixed help route replaces the default, and
        ' Label31 gets a placeholder replaced by a price. Any other identifier gets the page from
        ' GetHelpPage appended to the base route.
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            RutaAyuda = StringTable.ReadPrefixedString(3106)
            btnAyuda.WebAyuda = RutaAyuda

            ' The price is kept in _elapsedSeconds and compared with a threshold. When the negated
            ' comparison equals the stored flag, a fixed value replaces it before it is written
            ' into Label31.
            _elapsedSeconds = ObtenerPrecioCompleto()
            If (Not (_elapsedSeconds <= PayloadReader.ReadDouble(26492))) = CBool(PayloadReader.ReadInt32(26500)) Then
                _elapsedSeconds = PayloadReader.ReadDouble(26504)
            End If
            Label31.Text = Label31.Text.Replace(StringTable.ReadPrefixedString(47745), CStr(_elapsedSeconds))
        Else
            RutaAyuda = RutaAyuda & DatabaseHelper.GetHelpPage()
            btnAyuda.WebAyuda = RutaAyuda
        End If

        lblIDAzure.Text = DatabaseHelper.ReadLicenseInfo()


        'Banner gestión
        Dim Resultado As String = ReadBannerTextFile()

        ' ReadBannerTextFile returns an empty string when no file exists, so Len is 0 and the
        ' banner stays off.
        If Len(Resultado) > PayloadReader.ReadInt32(26512) Then
            ' Pads _bannerText to a fixed width with a fill character, then appends the file
            ' text. The banner and its timer start only when the file returned text.
            _bannerText = _bannerText.PadLeft(PayloadReader.ReadInt32(26516), ChrW(PayloadReader.ReadInt32(26520))) & Resultado

            lblBanner.Visible = CBool(PayloadReader.ReadInt32(26524))
            TmrBanner.Enabled = CBool(PayloadReader.ReadInt32(26528))

        End If

        ' TieneActivadoTicketbai sets _isLoaded, which the checks just below read, so it must run
        ' before them.
        TieneActivadoTicketbai()

        _hasVeriFactu = TieneActivadoVeriFactu()

        ' LCase makes the commercial-name comparison case-insensitive. When either condition
        ' holds, the database value of _hasVeriFactu is replaced by a stored flag.
        If _isLoaded OrElse LCase(_commercialName) = StringTable.ReadPrefixedString(30324) Then
            _hasVeriFactu = CBool(PayloadReader.ReadInt32(26544))
        End If

        If _isLoaded Then
            cmdFacturaE.Visible = CBool(PayloadReader.ReadInt32(26548))
            cmdFacturaE.Text = StringTable.ReadPrefixedString(30388)
        End If
        ' The later assignments win: when both flags are set, the VeriFactu text replaces the text
        ' set by the _isLoaded branch.
        If _hasVeriFactu Then
            cmdFacturaE.Visible = CBool(PayloadReader.ReadInt32(26552))
            cmdFacturaE.Text = StringTable.ReadPrefixedString(30337)
        End If
        ' For any other commercial name, this assignment decides cmdFacturaE's visibility last,
        ' overriding both branches above.
        If LCase(_commercialName) <> StringTable.ReadPrefixedString(30324) Then
            cmdFacturaE.Visible = CBool(PayloadReader.ReadInt32(26564))
        End If


        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            cmdTipoLicencia.Text = StringTable.ReadPrefixedString(46357)
        End If

        GenerarQR()

        ' The scale dialog is shown only when ObtenerEscala exceeds the threshold and
        ' TryIncrementCounter returns True.
        If _licenseHelper.ObtenerEscala() > PayloadReader.ReadInt32(26568) Then
            If DatabaseHelper.TryIncrementCounter(_dbConnection) Then
                Dim Preguntar_Escala As New Utilidades.frmEscala
                Preguntar_Escala.ShowDialog()
            End If
        End If


        'Cuadrar caja
        DatabaseHelper.WriteDiagnosticsFile(_dbConnection)


    End Sub


    ''' <summary>
    ''' Gives all eleven LocucionVozMini controls the bar color and places each one just right of
    ''' its matching lblAudio label, at the same top.
    ''' </summary>
    Public Sub CargarAudios()
        LocucionVozMini1.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini2.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini3.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini4.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini5.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini6.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini7.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini8.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini9.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini10.ColorFondoBoton = _colorer.ObtenerColor_Barras
        LocucionVozMini11.ColorFondoBoton = _colorer.ObtenerColor_Barras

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
    ''' Sets _isLoaded from the first row of a query by comparing one column with a stored string;
    ''' any further rows are ignored. When the query returns no rows, _isLoaded gets a third stored
    ''' value and a write statement runs through GrabacionBD.
    ''' </summary>
    Public Sub TieneActivadoTicketbai()
        Dim lector As DataTableReader
        lector = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(30742))

        If lector.Read Then
            If lector(StringTable.ReadPrefixedString(14431)) = StringTable.ReadPrefixedString(30583) Then
                _isLoaded = CBool(PayloadReader.ReadInt32(26576))
            Else
                _isLoaded = CBool(PayloadReader.ReadInt32(26580))
            End If
        Else
            _isLoaded = CBool(PayloadReader.ReadInt32(26584))
            _dbConnection.GrabacionBD(StringTable.ReadPrefixedString(30878))
        End If
        lector.Close()
    End Sub

    ''' <summary>
    ''' Uses the same pattern as TieneActivadoTicketbai but returns the result. The default set
    ''' first holds only if no branch below assigns a value.
    ''' </summary>
    Public Function TieneActivadoVeriFactu() As Boolean
        TieneActivadoVeriFactu = CBool(PayloadReader.ReadInt32(26588))
        Dim lector As DataTableReader
        lector = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(30447))

        If lector.Read Then
            If lector(StringTable.ReadPrefixedString(14431)) = StringTable.ReadPrefixedString(30583) Then
                TieneActivadoVeriFactu = CBool(PayloadReader.ReadInt32(26596))
            Else
                TieneActivadoVeriFactu = CBool(PayloadReader.ReadInt32(26600))
            End If
        Else
            TieneActivadoVeriFactu = CBool(PayloadReader.ReadInt32(26604))
            _dbConnection.GrabacionBD(StringTable.ReadPrefixedString(30588))
        End If
        lector.Close()

    End Function

    ''' <summary>
    ''' Chooses the QR text by program identifier; the first matching marker wins, so the 2037 check
    ''' takes precedence over the 3095 one.
    ''' </summary>
    Public Sub GenerarQR()
        Dim QRtext As String = StringTable.ReadPrefixedString(5663) 'Web de la tienda virtual
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(2037)) Then
            QRtext = StringTable.ReadPrefixedString(14759)
        ElseIf StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            QRtext = StringTable.ReadPrefixedString(14798)
        End If

        Dim m As New QRCodeEncoder
        m.QRCodeEncodeMode = PayloadReader.ReadInt32(26608)

        m.QRCodeScale = PayloadReader.ReadInt32(26612)
        m.QRCodeVersion = PayloadReader.ReadInt32(26616)

        ' Both colors come from stored ARGB integers, so alpha is part of each value.
        m.QRCodeBackgroundColor = System.Drawing.Color.FromArgb(_qrBackColorArgb)
        m.QRCodeForegroundColor = System.Drawing.Color.FromArgb(_qrForeColorArgb)

        ' If Encode throws, the message is shown and the image and its position keep their
        ' previous state.
        Try

            imgQrSolver.Image = m.Encode(QRtext, System.Text.Encoding.UTF8)
            ' Places the QR image immediately left of cmd_Salir, top-aligned with it.
            imgQrSolver.Left = cmd_Salir.Left - imgQrSolver.Width
            imgQrSolver.Top = cmd_Salir.Top
        Catch ex As Exception
            Dim resp = MsgBox(ex.Message, PayloadReader.ReadInt32(26620), ObjectHolder.State)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text of a file under the startup folder, or "" when it is absent. The file is
    ''' deleted after reading, so each banner text is shown by one load only.
    ''' </summary>
    Private Function ReadBannerTextFile() As String
        ReadBannerTextFile = ""
        Dim path0 As String = System.Windows.Forms.Application.StartupPath + StringTable.ReadPrefixedString(31032)

        If IO.File.Exists(path0) Then

            ReadBannerTextFile = File.ReadAllText(path0)

            'Borramos el txt para que no se queden archivos tirados por el disco duro
            Kill(path0)
        End If

    End Function


    Private Sub AdjustButtonLayout()

        btBonos.Visible = CBool(PayloadReader.ReadInt32(26628))

        LocucionVoz1.AudiosTipoProgramaAyuda = StringTable.ReadPrefixedString(31074)
        LocucionVoz1.AudiosTipoProgramaAyuda = StringTable.ReadPrefixedString(31074)


        ' For these program variants, cmdFacturaE, bt_controlhorario and cmdWhatsApp move into the
        ' places of btComisiones, btBonos and cmdClinicas. The condition below is a subset of
        ' this one.
        If StringTable.ReadPrefixedString(732) = StringTable.ReadPrefixedString(2037) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(4035)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(31057)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(23781)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(23887)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(24131)) Then


            cmdFacturaE.Location = (btComisiones.Location)
            bt_controlhorario.Location = (btBonos.Location)
            cmdWhatsApp.Location = (cmdClinicas.Location)
        End If

        ' These identifiers also switch the help audios of LocucionVoz1 to the 2037 string,
        ' overriding the value set above.
        If StringTable.ReadPrefixedString(732) = StringTable.ReadPrefixedString(2037) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(4035)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(31057)) Or StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(23781)) Then

            LocucionVoz1.AudiosTipoProgramaAyuda = StringTable.ReadPrefixedString(2037)
        End If


    End Sub

    ''' <summary>
    ''' Chooses between two dialogs by license type. Only the password branch can close the form,
    ''' and HandleFormLoad detects that through IsDisposed.
    ''' </summary>
    Public Sub PedirPassword()
        Dim tipoLic = _licenseHelper.ObtenerTipoLic()

        Dim respuesta As DialogResult

        'Miramos si ha caducado, si ha caducado mostramos la ventana para meter el código, los permisos se bloquean luego
        If tipoLic = PayloadReader.ReadInt32(26660) Then 'Demo caducado
            ' This dialog receives the resizer and the session key besides the connection and
            ' backup settings.
            Dim FrmCaducado As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            FrmCaducado.ShowDialog()
        Else
            'Comprobamos si nos ha vuelto a meten la contraseña bien
            Dim frm_pass As New frm_ContraseñaTPV(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)

            respuesta = frm_pass.ShowDialog()
            ' When the comparison of the dialog result matches the stored flag, an audit entry
            ' with a fixed user id is written and the form closes.
            If (respuesta = PayloadReader.ReadInt32(26664)) = CBool(PayloadReader.ReadInt32(26668)) Then
                DatabaseHelper.WriteAuditEntry(_dbConnection, PayloadReader.ReadInt32(26672), CBool(PayloadReader.ReadInt32(26676)))
                Me.Close()
            Else
                ' Colors are applied again because the form is shown only after this dialog, once
                ' a user is known.
                _colorer.ColorearFormulario(Me)

                ApplyLabelColors()
                'Grabamos nombre de última persona
                lblNomUsuario.Text = frm_pass.lblNomEmpleado.Text

                ' Runs before the audit entry, which records DatabaseHelper.AppUserId.
                ObtenerUsuarioAplicacion()
                DatabaseHelper.WriteAuditEntry(_dbConnection, DatabaseHelper.AppUserId, CBool(PayloadReader.ReadInt32(26680)))
            End If

        End If

    End Sub


End Class
End Namespace

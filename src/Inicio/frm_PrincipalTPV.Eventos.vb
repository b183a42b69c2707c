' Handles the events of the main point-of-sale window. Timers blink the license and
' basic-activation highlights, slide the promo panel into place, run the promo countdown, scroll
' the banner and hide the waiting frame. Buttons open the module forms, each given
' DatabaseHelper's connection, backup directory and backup file name plus _sessionKey. Most
' openers call IsLicenseValid first, and the SMS and invoicing openers also need
' CheckLicenseExpired to return True. The support fields read from the datos table pick the
' contact address and links, and closing the form checks pending e-invoice shipments before
' writing an audit entry.
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits Form

    ''' <summary>
    ''' Read once from the payload when the form is built, and passed on only to the Clinicas,
    ''' HistorialClinico and SMS forms.
    ''' </summary>
    Private _ParticionBD As Long = CLng(PayloadReader.ReadInt32(17356))
    ' Días de ampliación sobre la caducidad de la licencia: ninguno.
    Private Const amplimes As Integer = 0

    ' Datos de soporte de la instalación (tabla datos).
    Private emailcontacto As String = DatabaseHelper.LeerDato("emailcontacto")
    ''' <summary>
    ''' The support address is chosen in OpenSupportMail by testing p_sitio_web for the compgestion
    ''' and cTextil substrings.
    ''' </summary>
    Private correosoporte As String = DatabaseHelper.LeerDato("correosoporte")
    Private correosoportetextil As String = DatabaseHelper.LeerDato("correosoportetextil")
    Private p_sitio_web As String = DatabaseHelper.LeerDato("sitio_web")
    Private compgestion As String = DatabaseHelper.LeerDato("compgestion")
    Private cTextil As String = DatabaseHelper.LeerDato("cTextil")
    ''' <summary>
    ''' Replaces the default update path in OpenWebLink, only when p_sitio_web contains cTextil.
    ''' </summary>
    Private ActualizaPathTEXTIL As String = DatabaseHelper.LeerDato("ActualizaPathTEXTIL")

#Region "EVENTOS LICENCIAS"

    ''' <summary>
    ''' Each tick flips the column at index _retryCount between yellow and white, and flips the
    ''' label between black and red, so both blink at the timer interval. A column of any other
    ''' color turns yellow on the first tick, and a label of any other color turns black.
    ''' </summary>
    Private Sub ToggleLicenseHighlight(sender As Object, e As EventArgs) Handles tmrResaltoTipoLicencia.Tick
        If Me.gridTiposLicencia.Columns(_retryCount).DefaultCellStyle.BackColor = Color.Yellow Then
            Me.gridTiposLicencia.Columns(_retryCount).DefaultCellStyle.BackColor = Color.White
        Else : Me.gridTiposLicencia.Columns(_retryCount).DefaultCellStyle.BackColor = Color.Yellow
        End If

        If Me.lblTipoLicencia.ForeColor = Color.Black Then
            Me.lblTipoLicencia.ForeColor = Color.Red
        Else : Me.lblTipoLicencia.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Runs on every repaint and sets the color late-bound through sender, typed Object, so the
    ''' label stays transparent even if its BackColor is changed elsewhere.
    ''' </summary>
    Private Sub ApplyTransparentBackground(sender As Object, e As PaintEventArgs) Handles lblTipoLicencia.Paint
        sender.BackColor = Color.Transparent
    End Sub
#End Region


    Private Sub ShowBonosForm(sender As Object, e As EventArgs) Handles btBonos.Click

        If IsLicenseValid() = True Then
            Dim f As Bonos.frm_PrincipalTPV = Bonos.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            f.Show()
        End If

    End Sub

    ''' <summary>
    ''' Blinks the button between yellow and cmd_Salir's current color. Once the button is hidden,
    ''' the timer turns itself off and stays off until something re-enables it.
    ''' </summary>
    Private Sub ToggleBasicButtonHighlight(sender As Object, e As EventArgs) Handles tmrResaltoBasico.Tick
        If Me.cmdActivarBasico.Visible = True Then

            If Me.cmdActivarBasico.BackColor = Me.cmd_Salir.BackColor Then
                Me.cmdActivarBasico.BackColor = Color.Yellow
            Else : Me.cmdActivarBasico.BackColor = Me.cmd_Salir.BackColor
            End If
        Else
            Me.tmrResaltoBasico.Enabled = False
        End If
    End Sub



    ''' <summary>
    ''' Unlike the bonos, history and commissions openers, this one opens without checking
    ''' IsLicenseValid.
    ''' </summary>
    Private Sub ShowClinicasForm(sender As Object, e As EventArgs) Handles cmdClinicas.Click
        Dim frm As Clinicas.frm_PrincipalTPV = Clinicas.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey, _ParticionBD)
        frm.Show()
    End Sub
    Private Sub ShowClinicalHistoryForm(sender As Object, e As EventArgs) Handles cmdHistorialClinico.Click

        If IsLicenseValid() = True Then
            Dim f As HistorialClinico.frmPrincipal = HistorialClinico.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey, _ParticionBD)
            f.Show()
        End If

    End Sub
    Private Sub ShowCommissionsForm(sender As Object, e As EventArgs) Handles btComisiones.Click

        If IsLicenseValid() = True Then
            Dim f As Comisiones.frm_PrincipalTPV = Comisiones.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            f.Show()
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when it has just shown frmModCaducado. License type 1 always shows it. For
    ''' other types it is shown only when IsReminderEnabled is True. Type 10 then needs TipoLicAz =
    ''' 1. Any other type needs EstadoAz = 0, or an expiry date plus amplimes days that is before
    ''' now. OpenSmsForm and OpenInvoicingOptions continue only on True.
    ''' </summary>
    Private Function CheckLicenseExpired() As Boolean ' esta funcion muestra o no un mensaje de licencia caducada, pero dejando entrar en la promo
        '     aunque lo hara si es promo 2 (ampliar plazo) y si es una licencia mensual basica, se deberia cobrar para renovar,
        '     en otro caso no cobrara, por eso en el caso de 2 no se avisa

        Dim fb As Boolean = False
        Dim tiplic As Integer = _licenseHelper.ObtenerTipoLic()

        If (tiplic = 1) And (tiplic = 1) Then
            Dim fTipoLic As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            fTipoLic.Show()
            fb = True
        Else
            ' With reminders off, every type other than 1 returns False without showing anything.
            If DatabaseHelper.IsReminderEnabled = True Then
                If tiplic = 10 Then
                    If _licenseHelper.TipoLicAz = 1 Then
                        Dim fTipoLic As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                        fTipoLic.Show()
                        fb = True
                    End If
                Else
                    ' amplimes is 0, so the check uses the bare expiry date. If fCadAz is
                    ' yesterday, it is earlier than Now and the notice is shown.
                    If (_licenseHelper.EstadoAz = 0) Or (_licenseHelper.fCadAz.AddDays(amplimes) < System.DateTime.Now) Then
                        Dim fTipoLic As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                        fTipoLic.Show()
                        fb = True
                    End If
                End If
            End If
        End If


        Return fb

    End Function
    ''' <summary>
    ''' Both branches log the access with True. Only the label text depends on CheckActivation.
    ''' </summary>
    Private Sub UpdateUpdatesStatus(sender As Object, e As EventArgs) Handles lblActualizaciones.Click

        If DatabaseHelper.CheckActivation() = True Then

            lblActualizaciones.Text = StringTable.ReadPrefixedString(43238)

            DatabaseHelper.LogAccess(True)

        Else : lblActualizaciones.Text = StringTable.ReadPrefixedString(47948)
            DatabaseHelper.LogAccess(True)
        End If

    End Sub

#Region "PromoMesNavidad"
    Private Sub UpdatePromoCountdown(sender As Object, e As EventArgs) Handles tmr_Promo_1.Tick

        ' The helper receives the countdown state and the label, panel and timer it updates, so
        ' all countdown logic lives there.
        DatabaseHelper.UpdateRemainingTime(_lastCheckTime, _elapsedTicks, lblHoras, frPromocion_1, tmr_Promo_1)

    End Sub

    Private Sub OpenStore(sender As Object, e As EventArgs) Handles cmdComprarPromo.Click

        '  abrir escaparate
        ShowBuyPanel(cmdTienda, Nothing)

        ' CLng on the Tag gives 0 when the Tag is Nothing, and throws InvalidCastException when
        ' the Tag holds non-numeric text.
        DatabaseHelper.SaveStatusUpdate(CLng(lblDescuento.Tag))

    End Sub

#End Region


    Private Sub SlidePromoPanel(sender As Object, e As EventArgs) Handles tmr_Promo_Mov.Tick
        ' Moves the panel up 10 px per tick until it is no longer below the target, then snaps it
        ' exactly to the target and stops. With a separator at Top 100 and Height 40, the target
        ' is 150. A panel at 175 goes to 165, 155, then 145, and on the next tick it snaps to 150
        ' and the timer stops.
        If frPromocion_1.Top > (fr_SeparacionPaneles.Top + fr_SeparacionPaneles.Height + 10) Then
            frPromocion_1.Top -= 10
        Else : frPromocion_1.Top = fr_SeparacionPaneles.Top + fr_SeparacionPaneles.Height + 10
            tmr_Promo_Mov.Enabled = False
        End If
    End Sub

#Region "Banner"

    Private Sub ScrollBannerText(sender As Object, e As EventArgs) Handles TmrBanner.Tick
        ' Rotates the text left by nine characters: "ABCDEFGHIJKL" becomes "JKLABCDEFGHI". Text of
        ' nine characters or fewer comes back unchanged, because Mid returns an empty string and
        ' Left returns the whole text.
        _bannerText = Mid(_bannerText, 10) + Strings.Left(_bannerText, 9)
        lblBanner.Text = _bannerText

    End Sub

#End Region


#Region "Control Horario"
    Private Sub ShowScheduleOptions(sender As Object, e As EventArgs) Handles bt_controlhorario.Click
        Dim f As Control_Horario.frmOpciones = Control_Horario.frmOpciones.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        f.Show()
    End Sub
#End Region


    Private Sub OpenSmsForm(sender As Object, e As EventArgs) Handles btSMS.Click

        If IsLicenseValid() = True Then

            If CheckLicenseExpired() = True Then
                Dim f As SMS.frmPrincipal = SMS.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey, _ParticionBD, "")
                f.Show()
            End If

        End If

    End Sub



    Private Sub OpenSupportMail(sender As Object, e As EventArgs) Handles Button1.Click

        ' When the site name matches neither substring, mail goes to the general contact address.
        Dim QuienAtiende As String = emailcontacto

        ' The compgestion check comes first, so a site matching both names gets
        ' correosoporte.
        If p_sitio_web.Contains(compgestion) = True Then
            QuienAtiende = correosoporte
        ElseIf p_sitio_web.Contains(cTextil) = True Then
            QuienAtiende = correosoportetextil
        End If

        Dim correo As String
        ' The subject and body are put into the mailto URI as plain text, spaces and line breaks
        ' included. Process.Start then hands it to the default mail handler, which opens a
        ' prefilled message.
        correo = "mailto:" & QuienAtiende & "?subject=" & "Una consulta respecto a mi aplicacion" & "&body=" & "Necesito realizar la siguiente consulta:" & vbNewLine & vbNewLine & ">>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>>" & vbNewLine & vbNewLine & "Some of the attached zip will contain the error information and also the db:" & vbNewLine & "Algunos de los siguientes archivos adjuntos zip contendrán los errores que han saltado e ir acompañado de la bbdd actual:" & vbNewLine & "*Don't forget to attach the BBDD*" & vbNewLine & "*No olvides adjuntar la BBDD*:)" & vbNewLine
        System.Diagnostics.Process.Start(correo)

    End Sub

#Region "ESPERA EN REMOTO"
    ''' <summary>
    ''' Acts as a one-shot timer: the first tick hides the frame and disables the timer.
    ''' </summary>
    Private Sub HideWaitingFrame(sender As Object, e As EventArgs) Handles tmrEspera.Tick
        frEspera.Visible = False
        tmrEspera.Enabled = False
    End Sub
#End Region


    Private Sub ShowMessagingForm(sender As Object, e As EventArgs) Handles cmdWhatsApp.Click

        Dim f As EnvioMensajes.frmPrincipal = EnvioMensajes.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        f.Show()


    End Sub

    ''' <summary>
    ''' Opens an invoicing options dialog only when the license is valid, CheckLicenseExpired
    ''' returns True, and the license type is 0. _hasVeriFactu is tested before _isLoaded, so when
    ''' both are set the VeriFactu options open. Every variant is modal.
    ''' </summary>
    Private Sub OpenInvoicingOptions(sender As Object, e As EventArgs) Handles cmdFacturaE.Click

        If IsLicenseValid() = True Then

            If CheckLicenseExpired() = True Then

                Dim tiplic As Integer = _licenseHelper.ObtenerTipoLic()

                '  si esta activada factura electronica continuamos
                If (tiplic = 0) = True Then

                    ' miramos si es con certificado incluido,   RedimensionarNet junto con frmOpcionesVF 
                    If _hasVeriFactu = True Then
                        ' These forms receive a RedimensionarNet built from the same connection
                        ' data, not the shared _resizer.
                        Dim frB As New FacturacionElectronicaPV.RedimensionarNet(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
                        Dim frFV As FacturacionElectronicaPV.frmOpcionesVF = FacturacionElectronicaPV.frmOpcionesVF.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, frB, _sessionKey)
                        Dim dr2 As DialogResult = frFV.ShowDialog()

                    ElseIf _isLoaded = True Then
                        ' miramos si es con certificado a ncional,  RedimensionarNet  junto con frmOpciones
                        Dim frB As New FacturacionElectronicaPV.RedimensionarNet(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
                        Dim frFV As FacturacionElectronicaPV.frmOpciones = FacturacionElectronicaPV.frmOpciones.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, frB, _sessionKey)
                        Dim dr2 As DialogResult = frFV.ShowDialog()

                    Else
                        '  si esta activada facturae de net continuamos sin mas
                        Dim ffact9 As FacturacionElectronica.frmOpciones = FacturacionElectronica.frmOpciones.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                        ffact9.ShowDialog()

                    End If

                Else
                    ' Any license type other than 0 gets the expired-license notice instead of an
                    ' invoicing dialog.
                    Dim fTipoLic As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                    fTipoLic.Show()
                End If

            End If
        End If

    End Sub

    Private Sub OpenWebLink(sender As Object, e As EventArgs) Handles cmdActualizar.Click

        ' The string table entry at 47948 doubles as the default update path here and as the label
        ' text in UpdateUpdatesStatus.
        Dim path As String = StringTable.ReadPrefixedString(47948)

        If p_sitio_web.Contains(cTextil) = True Then
            path = ActualizaPathTEXTIL
        End If

        ' Process.Start opens the path with whatever handler the system associates with it.
        Process.Start(path)

    End Sub

    ''' <summary>
    ''' Runs on every close attempt and never sets e.Cancel. It does e-invoice work only when
    ''' _isLoaded is True and an issuer province is found.
    ''' </summary>
    Private Sub CheckPendingShipments(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        '  Detener proceso de facturacion electronica
        If _isLoaded = True Then
            Dim _ConexionFAC As New FacturacionElectronicaPV.ConexionNet(DatabaseHelper.Connection)
            Dim prov As String = FacturacionElectronicaPV.FuncionesComunes.ObtenerProvinciaEmisor(_ConexionFAC)
            '  si existe 
            If prov.Length > 0 Then
                Dim coneccion1 As Boolean
                coneccion1 = EstadoConeccion(_ConexionFAC)
                ' The INI configuration is loaded only when the connection reports as closed.
                ' AbrirConeccionABBDD is called either way, and its result decides whether
                ' shipments are counted.
                If coneccion1 = False Then CargarINI(DatabaseHelper.Connection)
                coneccion1 = AbrirConeccionABBDD(_ConexionFAC)
                If coneccion1 = True Then
                    Dim listaEnvios As Integer = FacturacionElectronicaPV.FuncionesComunes.NumeroEnviosPendientes(_ConexionFAC)
                    ' The pending-shipments dialog opens when there is at least one.
                    ' It is modal, so closing the form waits until it is dismissed.
                    If listaEnvios > 0 Then
                        Dim loca As New Drawing.Point(20, 200)
                        Dim tamA As New Size(500, 350)
                        ' This dialog uses _dbConnection._conexion instead of
                        ' DatabaseHelper.Connection, with a fixed position of 20,200 and size of
                        ' 500x350.
                        Dim frmR As New FacturacionElectronicaPV.frmEnviosPendientes(_dbConnection._conexion, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, "Envios Pendientes de enviar a FACE-SS", loca, tamA)
                        frmR.ShowDialog()
                    End If
                End If
            End If
        End If
        ' Written on every closing attempt, whether or not the e-invoice steps ran.
        DatabaseHelper.WriteAuditEntry(_dbConnection, DatabaseHelper.AppUserId, False)

    End Sub

    Private Sub HideGratisLicensePanel(sender As Object, e As EventArgs) Handles Button2.Click
        frTipoLicenciaPellarix.Visible = False
    End Sub

    ''' <summary>
    ''' Serves both the QR image and Button6. Textile sites get a different help address.
    ''' </summary>
    Private Sub OpenHelpLink(sender As Object, e As EventArgs) Handles imgQrSolver.Click, Button6.Click
        Dim Ruta As String = "http://www.soporte-tpv.example"

        If p_sitio_web.Contains(cTextil) = True Then
            Ruta = "http://www.ropa-ventas.example"
        End If

        Process.Start(Ruta)

    End Sub
End Class
End Namespace

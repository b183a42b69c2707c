' Runs the main form's startup checks and several of its buttons. When the form is first shown,
' modal notices run in a fixed order: trial reset, update and licence notices, a promotion, an
' installation-date update notice, certificate-expiry warnings for two invoicing schemes, a
' time-limited update notice and reminders. Several of these can close the form. The personal_gt
' row whose codUsuario is the numeric value of DatabaseHelper.BackupFileName holds the flag behind
' the installation-date notice. Other handlers open help, registration, promotion and mail
' windows, copy label text onto buttons and slide a panel off screen.
Imports AccessDatabase
Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form


#Region "ANIMACIÓN DE MENÚ OCULTABLE"
    ''' <summary>
    ''' Each tick moves frExtras 170 pixels left. Starting from 0, it passes -17500 on the 103rd
    ''' tick (at -17510), so it is clamped back to -17500 and the timer stops. tmrInfo is also given
    ''' a 30 ms interval and disabled.
    ''' </summary>
    Private Sub SlideExtrasFrame(sender As System.Object, e As System.EventArgs) Handles tmrExtras.Tick
        frExtras.Left += -17 * 10
        If frExtras.Left < -17500 Then
            tmrExtras.Enabled = False
            frExtras.Left = -17500
            tmrInfo.Interval = 30
            tmrInfo.Enabled = False
        End If
    End Sub
#End Region
    Private Sub OpenHelpMenu(sender As System.Object, e As System.EventArgs) Handles btAyuda.Click, Label25.Click, PictureBox25.Click, cmdAyuda.Click
        Dim Redimen As CodigoBarras.Redimensionar
        ' The resizer is built from the same connection, directory and file name as the help menu
        ' and is passed into it.
        Redimen = New CodigoBarras.Redimensionar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        Dim Ayuda As CodigoBarras.frmMenuAyuda
        ' The help window comes from the Instance factory rather than New, and it is shown
        ' modeless, so this handler does not wait for it.
        Ayuda = CodigoBarras.frmMenuAyuda.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, Redimen, _connectionInfo)
        Ayuda.Show()
    End Sub

    Private Sub OpenRegistration(sender As System.Object, e As System.EventArgs) Handles cmdRegistrar.Click
        Dim VentanaRegistroBorrado As New frm_RegistroAZ(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, _resizer, _connectionInfo, False)
        Dim frmSolicitar As New frmSolicitar(_database._conexion, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo, "")
        ' Only an OK result hides the waiting frame and stops its timer. Any other result leaves
        ' them running.
        If frmSolicitar.ShowDialog() = DialogResult.OK Then
            frEspera.Visible = False
            tmrEspera.Enabled = False
        End If
        ' Both windows are disposed whether or not the dialog returned OK.
        frmSolicitar.Dispose()
        VentanaRegistroBorrado.Dispose()
    End Sub

    Private Sub OpenLink(sender As System.Object, e As System.EventArgs) Handles cmdComprar.Click, imgQrSolver.Click, Button5.Click
        Dim URLAutenticar As String
        URLAutenticar = "https://pedidos.example:3577/buscapedidocliente/"
        ' Opens the fixed address with the system's default handler for it.
        System.Diagnostics.Process.Start(URLAutenticar)
    End Sub

    Private Sub SyncTypeLabels(sender As Object, e As System.EventArgs) Handles lblTipoReg.TextChanged
        ' Keeps both copies of the registration type, the second label and the button caption,
        ' equal to lblTipoReg whenever its text changes.
        lblTipoReg_2.Text = lblTipoReg.Text
        cmdRegistro.Text = lblTipoReg.Text
    End Sub

    Private Sub SyncTimeLabels(sender As Object, e As System.EventArgs) Handles lblHora.TextChanged
        lbl_hora_2.Text = lblHora.Text
        cmdHora.Text = lblHora.Text
    End Sub

    Private Sub OpenPromotions(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Nothing opens unless ValidarLicencia returns True. The same gate is used for the mail
        ' service below.
        If Not ValidarLicencia() Then Exit Sub
        MailLauncher.ShowPromociones(_colorizer, _resizer, _connectionInfo)
    End Sub

    Private Sub OpenMailService(sender As System.Object, e As System.EventArgs) Handles cmdEmails.Click
        If Not ValidarLicencia() Then Exit Sub
        MailLauncher.ShowServicioCorreos(_colorizer, _resizer, _connectionInfo)
    End Sub
    Public Function MostrarAvisoPG() As Boolean
        MostrarAvisoPG = False
        Dim sql As String
        ' CLng converts the stored file name to the user code, so it must be numeric text.
        sql = "Select isnull(g.f_Inicio,'') as f_Inicio_PG from personal_gt as g where g.codUsuario=" & CLng(DatabaseHelper.BackupFileName)
        Dim dtR As DataTableReader
        dtR = _database.ConsultaBD_DataTableReader(sql)
        ' The result is True whenever any row exists for this user, whatever f_Inicio holds. The
        ' selected column is never read.
        If dtR.Read Then
            MostrarAvisoPG = True
        End If
        dtR.Close()
    End Function
    Public Function MostrarAvisoActualizacion() As Boolean
        MostrarAvisoActualizacion = False
        Dim sql As String
        sql = "Select g.f_Hasta_F_Inicio from personal_gt as g where g.codUsuario=" & CLng(DatabaseHelper.BackupFileName)
        Dim dtR As DataTableReader
        dtR = _database.ConsultaBD_DataTableReader(sql)
        If dtR.Read Then
            ' A NULL flag, or any value other than 1, leaves the result False.
            If IsDBNull(dtR(0)) = False Then
                If dtR(0) = 1 Then
                    MostrarAvisoActualizacion = True
                End If
            End If
        Else
            ' If no row exists for this user, one is created with only codUsuario set and the
            ' notice is shown. This ensures later updates of the flag have a row to change.
            _database.GrabacionBD("Insert into personal_gt(codUsuario) values(" & CLng(DatabaseHelper.BackupFileName) & ")")
            MostrarAvisoActualizacion = True
        End If
        dtR.Close()
    End Function
    ''' <summary>
    ''' The modal dialogs below appear one after another in this order. An update notice answered
    ''' with OK closes the form and ends this handler; the online one shows the licence notice first.
    ''' </summary>
    Private Sub RunStartupChecks(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim Licencia As LicenseChecker
        If DatabaseHelper.IsResizeAllowed(_resizer, _connectionInfo) Then
            Licencia = New LicenseChecker("", DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            Licencia.ResetTrialRecords()
            ' The exit handler is called directly with a shared empty argument holder. Without an
            ' Exit Sub here, the checks below still run after it returns.
            OnExitClick(cmd_Salir, EventArgsHolder.Args)
        End If
        If ShowUpdateDialog() = True Then
            ShowLicenseNotice()
            Exit Sub
        End If
        If lblIDAzure.Text.Contains("Id_Azure:") Then
            Dim Id_Azure As String = lblIDAzure.Text.Replace("Id_Azure:", "")
            Dim ComprobarPromocion = New CodPromociones.ComprobarPromocion(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.MachineIdPart3, Id_Azure)
            ' The promotion is shown only on the 11th and 15th, when it is active and today is its
            ' day; on every other day it is removed.
            If Date.Now.Date.Day = 15 Or Date.Now.Date.Day = 11 Then
                If ComprobarPromocion.HayPromocionActiva = True Then
                    If ComprobarPromocion.EsDiaPromocion(Date.Now) Then
                        Dim posicion = New Point
                        ' The promotion is anchored 20 pixels inside the form's right edge.
                        posicion.X = Me.Left + Me.Width - 20

                        ' nPorcBorde is one side border. nAltoTitulo is the non-client height
                        ' minus one border, roughly the title bar. For example, width 1000 with
                        ' client 984 gives 8, and height 800 with client 761 gives 39 - 8 = 31.
                        Dim nPorcBorde As Single = (Me.Width - Me.ClientSize.Width) / 2
                        Dim nAltoTitulo As Single = (Me.Height - Me.ClientSize.Height) - nPorcBorde
                        posicion.Y = CInt(Me.Top + nAltoTitulo + frHijo.Top + cmd_Salir.Top)
                        ' The promotion is 200 wide and tall enough to reach from cmd_Salir's top
                        ' to the bottom of frHijo.
                        Dim tamaño As New Size(200, frHijo.Height - cmd_Salir.Top)
                        ComprobarPromocion.MostrarPromocion(posicion, tamaño)
                    End If
                End If

            Else
                'Ocultar Promocion
                ComprobarPromocion.BorrarPromocion()
            End If
        End If

        Dim MostrarAviso = False
        Dim fActualizado As Date

        fActualizado = _utilities.obtenerF_Instalacion()
        ' Only the day of the month is compared. An installation on the 10th, plus 365 days in a
        ' non-leap span, matches every 10th of every month.
        If fActualizado.AddDays(365).Day = Date.Now.Date.Day Then
            If MostrarAvisoActualizacion() Then
                MostrarAviso = True
            End If
        Else
            ' On every non-matching day the flag is set to 1, so on the next matching day
            ' MostrarAvisoActualizacion returns True.
            _database.GrabacionBD("Update personal_gt set f_Hasta_F_Inicio=1 where codUsuario=" & CLng(DatabaseHelper.BackupFileName))
        End If

        If MostrarAviso Then
            Dim Posicion As New Point(0, 0)
            Dim Tamano As New Size(1920, 1080)
            Dim frDialogoActualizar As New frmAvisoActualizacion(Posicion, Tamano)
            ' An OK answer closes the main form and skips every later check.
            If frDialogoActualizar.ShowDialog() = DialogResult.OK Then
                Me.Close()
                Exit Sub
            End If
        End If
        ' TicketBai data is loaded only when _avisoLimiteMostrado is set. The warning needs both a
        ' certificate name and a key, and it appears only if that certificate expires within 15
        ' days.
        If _avisoLimiteMostrado Then
            Dim ConexionFE As New FacturacionElectronicaPV.ConexionNet(_database._conexion)
            FacturacionElectronicaPV.FuncionesComunes.CargarDatosTicketBai(ConexionFE)
            If FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoTicketbai.Length > 0 And FacturacionElectronicaPV.FuncionesComunes.claveCertificadoTicketbai.Length > 0 Then
                If FacturacionElectronicaPV.FuncionesComunes.CetificadoVaACaducarEn15Dias(FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoTicketbai, FacturacionElectronicaPV.FuncionesComunes.claveCertificadoTicketbai) Then
                    Dim posicion As New Point(0, 0)
                    Dim tamaño As New Size(1920, 1080)
                    Dim frmDialogoCertificanop As New FacturacionElectronicaPV.frmAvisoCertificado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _connectionInfo, posicion, tamaño)
                    frmDialogoCertificanop.ShowDialog()
                End If
            End If
        End If
        ' This repeats the certificate check for VeriFactu, gated by TieneActivadoVeriFactu
        ' instead of _avisoLimiteMostrado.
        If TieneActivadoVeriFactu() Then
            Dim ConexionFE As New FacturacionElectronicaPV.ConexionNet(_database._conexion)
            FacturacionElectronicaPV.FuncionesComunes.CargarDatosVeriFactu(ConexionFE)
            If FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoVeriFactu.Length > 0 And FacturacionElectronicaPV.FuncionesComunes.claveCertificadoVeriFactu.Length > 0 Then
                If FacturacionElectronicaPV.FuncionesComunes.CetificadoVaACaducarEn15Dias(FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoVeriFactu, FacturacionElectronicaPV.FuncionesComunes.claveCertificadoVeriFactu) Then
                    Dim posicion As New Point(0, 0)
                    Dim tamaño As New Size(1920, 1080)
                    Dim frmDialogoCertificanop As New FacturacionElectronicaPV.frmAvisoCertificado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _connectionInfo, posicion, tamaño)
                    frmDialogoCertificanop.ShowDialog()
                End If
            End If
        End If
        ' Even if this closes the form, the handler still goes on to the reminder check, because
        ' no result is returned.
        MostrarAvisoActualizacionVF()
        If LeerValorBd() Then
            MostrarEnvioRecordatorios()
        End If
    End Sub
    Public Sub MostrarAvisoPais()
        ' The country prompt is skipped when _avisoLimiteMostrado is set. Otherwise it appears
        ' only if FuncionesComunes.MostrarAvisoPais says so, and OK closes the main form.
        If _avisoLimiteMostrado Then
        Else
            Dim ConexionFE As New FacturacionElectronicaPV.ConexionNet(_database._conexion)
            If FacturacionElectronicaPV.FuncionesComunes.MostrarAvisoPais(ConexionFE) Then
                Dim posicion As New Point(0, 0)
                Dim tamano As New Size(1920, 1080)
                Dim frmAviso As New FacturacionElectronicaPV.frmSeleccionPais(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _connectionInfo, posicion, tamano)
                If frmAviso.ShowDialog() = DialogResult.OK Then
                    Me.Close()
                End If
            End If
        End If

    End Sub
    Public Sub MostrarAvisoActualizacionVF()
        Dim ConexionFE As New FacturacionElectronicaPV.ConexionNet(_database._conexion)
        ' The notice appears only strictly between the two fixed calendar dates, so neither
        ' boundary day shows it. An OK answer closes the main form.
        If Date.Now.Date < New DateTime(2026, 3, 31) And Date.Now.Date > New DateTime(2025, 6, 24) Then
            Dim posicion As New Point(0, 0)
            Dim tamano As New Size(1920, 1080)
            Dim frmAviso As New FacturacionElectronicaPV.frmAvisoActualizarVF(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _connectionInfo, posicion, tamano)
            If frmAviso.ShowDialog() = DialogResult.OK Then
                Me.Close()
            End If
        End If
    End Sub

End Class
End Namespace

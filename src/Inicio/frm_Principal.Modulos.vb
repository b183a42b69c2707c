' Holds the main menu's click handlers: each opens a module form, passing the shared connection,
' backup directory, backup file name and, for most, `_resizer` and `_connectionInfo`. Most module
' buttons first call ValidarLicencia and open their form only when it returns True. The Caja
' button goes through the cash checks and then CompruebaCaducidadTicketBai before choosing one of
' two Caja launchers. Some modal dialogs close this form depending on their DialogResult. Option
' Compare Text makes the `=` string comparisons here case-insensitive, but not String.Contains.
Option Compare Text

Imports AccessDatabase
Imports FacturacionElectronicaPV

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The module form comes from its Instance method rather than New, and Show is modeless, so the
    ''' main menu stays usable while it is open.
    ''' </summary>
    Private Sub AbrirMantenimiento(sender As System.Object, e As System.EventArgs) Handles btMantenimiento.Click
        If ValidarLicencia() Then
            Dim fr = PrincipalMantenimiento.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            fr.Show()
        End If
    End Sub

    ''' <summary>
    ''' When `_estadoLicencia` equals the stored value, the expiry notice is shown modelessly and
    ''' the stored flag is returned. Otherwise a different stored flag is returned. Both results
    ''' come from the payload table, not from the comparison itself.
    ''' </summary>
    Private Function ValidarLicencia() As Boolean
        If _estadoLicencia = PayloadReader.ReadInt32(17272) Then
            Dim f As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            f.Show()

            Return PayloadReader.ReadInt32(17276) <> 0
        End If

        Return PayloadReader.ReadInt32(17280) <> 0
    End Function

    Private Sub AbrirConfiguracion(sender As System.Object, e As System.EventArgs) Handles cmdConfiguracion.Click
        Dim fr As New Configuracion.frm_Principal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
        Dim salir As DialogResult = fr.ShowDialog
        ' ShowDialog blocks until the configuration form closes. A matching result closes this
        ' main form as well.
        If salir = PayloadReader.ReadInt32(17284) Then Me.Close()
    End Sub

#Region " Sección - Configuración de Conexión a la BD "
    ''' <summary>
    ''' One handler serves the panel, label, picture and button, so a click on any of them opens the
    ''' same connection dialog.
    ''' </summary>
    Private Sub ConfigurarConexion(sender As System.Object, e As EventArgs) Handles Panel5.Click, Label22.Click, PictureBox22.Click, cmdConectarEnRed.Click
        Dim fr_conf_red As New frmConexionBD(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        Dim resultado As DialogResult = fr_conf_red.ShowDialog

        ' The message box is modal, so the form closes only after the user dismisses it.
        If resultado = PayloadReader.ReadInt32(17288) Then
            MsgBox(StringTable.ReadPrefixedString(32178), CType(PayloadReader.ReadInt32(17292), MsgBoxStyle), StringTable.ReadPrefixedString(7569))
            Me.Close()
        End If
    End Sub

#End Region

#Region " Sección - Configurar Región "
    ''' <summary>
    ''' This handler opens regional configuration without calling ValidarLicencia.
    ''' </summary>
    Private Sub AbrirConfRegional(sender As System.Object, e As System.EventArgs) Handles Bandera.Click
        Dim fr As New ConfRegional.frm_Principal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
        fr.Show()
    End Sub

#End Region

#Region " Sección - Agenda de Citas "
    Private Sub AbrirAgenda(sender As System.Object, e As System.EventArgs) Handles btAgenda.Click
        If ValidarLicencia() Then
            Dim fr = Agenda.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            fr.Show()
        End If
    End Sub

#End Region

#Region " Sección - Bonos "
    Private Sub AbrirBonos(sender As System.Object, e As System.EventArgs) Handles btBonos.Click
        If ValidarLicencia() Then
            Dim fr = Bonos.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            fr.Show()
        End If
    End Sub

#End Region

#Region " Sección - Caja "
    ''' <summary>
    ''' There are three gates in order: license, cash checks (Comprobar) and the TicketBAI expiry
    ''' check. If any one returns False, nothing opens and no message is shown here.
    ''' </summary>
    Private Sub EjecutarComprobacionesCaja(sender As System.Object, e As System.EventArgs) Handles btCaja.Click
        If ValidarLicencia() Then
            Dim f As New ComprobacionesCaja.ComprobacionesCaja(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            If f.Comprobar() Then
                If CompruebaCaducidadTicketBai() Then
                    Dim usaTicketBai As Boolean = PayloadReader.ReadInt32(17296) <> 0
                    ' VB `Or` does not short-circuit, so all four operands are evaluated. If any
                    ' is true, the textile Caja opens.
                    If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(23887)) Or PayloadReader.ReadInt32(17300) <> 0 Or PayloadReader.ReadInt32(17304) <> 0 Or PayloadReader.ReadInt32(17308) <> 0 Then
                        CajaLauncher.ShowCajaTextil(_colorizer, _resizer, _connectionInfo)
                    Else
                        CajaLauncher.ShowCaja(_colorizer, _resizer, _connectionInfo)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This method is Public and can be called from outside the click path. The path passed to
    ''' TieneLicenciaActiva is the backup directory and file name joined with no separator.
    ''' </summary>
    Public Function CompruebaCaducidadTicketBai() As Boolean
        Dim conexionBd As New ConexionNet(_database._conexion)
        ' The Boolean result is turned into 1 or 0 to compare with a stored integer. On a match,
        ' the shared FuncionesComunes.licenciaActiva is overwritten, and the next check reads that
        ' value.
        If If(FuncionesComunes.TieneLicenciaActiva(conexionBd, DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName, PayloadReader.ReadInt32(17312) <> 0), 1, 0) = PayloadReader.ReadInt32(17316) Then
            FuncionesComunes.licenciaActiva = PayloadReader.ReadInt32(17320) <> 0
        End If

        ' If() evaluates only the chosen branch. While `_avisoLimiteMostrado` is False, the test
        ' is just the stored flag. Once it is True, licenciaActiva as 1 or 0 is compared with a
        ' stored value. This method never sets `_avisoLimiteMostrado`.
        If If(Not _avisoLimiteMostrado, PayloadReader.ReadInt32(17328) <> 0, If(FuncionesComunes.licenciaActiva, 1, 0) = PayloadReader.ReadInt32(17324)) Then
            ' The limit notice gets a new RedimensionarNet built from the connection data instead
            ' of the shared `_resizer`.
            Dim rd As New RedimensionarNet(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            Dim frm = New frmAvisoLimite(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, rd, _connectionInfo)

            ' Show does not wait, so the stored flag is returned while the notice is still open.
            frm.Show()
            Return PayloadReader.ReadInt32(17332) <> 0
        End If

        Return PayloadReader.ReadInt32(17336) <> 0
    End Function

#End Region

#Region " Sección - Clientes con Deudas "
    Private Sub AbrirClientesConDeuda(sender As System.Object, e As System.EventArgs) Handles btClientesDeuda.Click
        If ValidarLicencia() Then
            ' The extra Long argument is a stored integer widened with CLng.
            Dim fr = ClientesConDeuda.frmClientesConDeuda.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo, CLng(PayloadReader.ReadInt32(17340)))
            fr.Show()
        End If
    End Sub

#End Region

#Region " Sección - Stock "
    Private Sub AbrirStock(sender As System.Object, e As System.EventArgs) Handles btStock.Click
        ' Stock opens without a license check.
        Dim fr = Stock.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
        fr.Show()
    End Sub

#End Region

#Region " Sección - Comisiones "
    Private Sub AbrirComisiones(sender As System.Object, e As System.EventArgs) Handles btComisiones.Click
        If ValidarLicencia() Then
            Dim fr = Comisiones.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            fr.Show()

        End If
    End Sub

#End Region

#Region " Sección - Acerca De "
    ''' <summary>
    ''' Five controls share this handler, so any of them opens the About form as a modal dialog.
    ''' </summary>
    Private Sub MostrarAcercaDe(sender As System.Object, e As System.EventArgs) Handles btAcercaDe.Click, Panel9.Click, lblTipoReg_2.Click, PictureBox26.Click, cmdRegistro.Click
        Dim fr = AcercaDe.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, _resizer, _connectionInfo)
        Dim resultado As DialogResult = fr.ShowDialog()

        ' Only a matching result changes anything. It sets the wait panel's visibility and the
        ' wait timer's state from stored flags.
        If resultado = PayloadReader.ReadInt32(17344) Then
            frEspera.Visible = PayloadReader.ReadInt32(17348) <> 0
            tmrEspera.Enabled = PayloadReader.ReadInt32(17352) <> 0
        End If
    End Sub

#End Region

#Region " Sección - SMS "
    Private Sub AbrirSms(sender As System.Object, e As System.EventArgs) Handles btSMS.Click
        If ValidarLicencia() Then
            ' The last argument is passed as an empty string.
            Dim fr = SMS.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo, CLng(PayloadReader.ReadInt32(17356)), "")
            fr.Show()
        End If
    End Sub

#End Region

#Region " Sección - Listados "
    Private Sub AbrirListados(sender As System.Object, e As System.EventArgs) Handles btListados.Click
        ' `And` evaluates both sides. Under Option Compare Text, the language comparison ignores
        ' case. The expiry notice appears only when both match. In every other case, the listing
        ' options open, with no ValidarLicencia call.
        If (_estadoLicencia = PayloadReader.ReadInt32(17360)) And (_currentLanguage = StringTable.ReadPrefixedString(32354)) Then
            Dim f As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            f.Show()
        Else
            Dim mostrarListado As Boolean = PayloadReader.ReadInt32(17372) <> 0
            Dim f = Listados_Principal.frmOpcionesListado.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            f.Show()
        End If
    End Sub

#End Region

#Region " Sección - Instalacion de latest report "
    ''' <summary>
    ''' This method is Public and opens the first-installation form modally.
    ''' </summary>
    Public Sub instalarReport()
        Dim f As New frmPrimeraInstalacion
        f.ShowDialog()
    End Sub

#End Region

#Region " Sección - Gráficos "
    Private Sub AbrirGraficos(sender As System.Object, e As System.EventArgs) Handles cmdGraficos.Click
        If ValidarLicencia() Then
            Dim fr = Graficos.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            fr.Show()
        End If
    End Sub

#End Region

    Private Sub DibujarPanel(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles fr_menu.Paint, fr_Reloj.Paint, cmdTipoRegistro.Paint, cmd_Ayuda.Paint, cmd_Terminal.Paint, cmd_usuario.Paint, cmd_Hora.Paint, Panel5.Paint, frInfoEmpleado.Paint, Panel7.Paint, btAyuda.Paint, Panel9.Paint

    End Sub

    ''' <summary>
    ''' The position is in screen coordinates. X is the form's Left plus fr_menu's Left plus a
    ''' stored offset, so with Left 100 and fr_menu.Left 10, X is 110 plus that offset. Y combines
    ''' the form's Top, frHijo's and cmd_Salir's Top, and stored offsets.
    ''' </summary>
    Private Sub MostrarEnvioRecordatorios()
        Dim posicion As Point
        posicion.X = Me.Left + fr_menu.Left + PayloadReader.ReadInt32(17376)
        posicion.Y = Me.Top + PayloadReader.ReadInt32(17380) + frHijo.Top + cmd_Salir.Top - PayloadReader.ReadInt32(17384)
        ' The size is what remains of the form's width and height after subtracting X or Y and a
        ' stored margin.
        Dim tamano As New Size(Me.Width - posicion.X - PayloadReader.ReadInt32(17388), Me.Height - posicion.Y - PayloadReader.ReadInt32(17392))
        Dim fr As New ServicioCorreos.frmEnvioRecordatorios(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, posicion, tamano, _connectionInfo)
        fr.ShowDialog()
    End Sub

    ''' <summary>
    ''' This starts from a stored default flag and runs a stored SQL query. If the query returns at
    ''' least one row, the result becomes a second stored flag. No column of that row is read.
    ''' </summary>
    Private Function LeerValorBd() As Boolean
        Dim valor As Boolean = PayloadReader.ReadInt32(17396) <> 0
        Dim sql As String = StringTable.ReadPrefixedString(32365)
        Dim lector As DataTableReader = _database.ConsultaBD_DataTableReader(sql)
        If lector.Read() Then valor = PayloadReader.ReadInt32(17400) <> 0
        lector.Close()
        Return valor
    End Function

    ''' <summary>
    ''' Fifteen labels share this handler, and each one repaints through it.
    ''' </summary>
    Private Sub AplicarFondoTransparente(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Label2.Paint, lbl_Reloj.Paint, lblTipoReg.Paint, Label18.Paint, Label21.Paint, lblUsuario.Paint, lblHora.Paint, Label22.Paint, lblInfoEmpleado.Paint, lbl_hora_2.Paint, Label25.Paint, lblTipoReg_2.Paint, lblVersion.Paint, lblPrograma.Paint, Label1.Paint
        Dim control As Object = sender
        ' CallByName uses late binding to set a property, named by a string-table entry, to
        ' Color.Transparent on whichever control raised Paint. A sender without that settable
        ' property fails at run time.
        CallByName(control, StringTable.ReadPrefixedString(14853), CallType.Set, Color.Transparent)
    End Sub
End Class
End Namespace

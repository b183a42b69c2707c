' Partial part of the main point-of-sale form that wires its menu buttons to the other modules and
' manages the license panels. Most buttons open a form, passing the same DatabaseHelper
' connection, backup directory, backup file name, _resizer and _sessionKey. Modal results decide
' what happens next: an OK from settings or the database dialog closes this form, and a Cancel
' from the about or registration forms shows frEspera and starts tmrEspera. The license handlers
' choose a panel or grid column from the stored license type and the trial state, and the terms
' buttons start a trial before showing the conditions and then call SaveAndClose.
Imports VB = Microsoft.VisualBasic
Imports Utilidades
Imports Utilidades.Cadenas
Imports Utilidades.UtilidadesForms
Imports Utilidades.FTP
Imports Utilidades.Correo
Imports Utilidades.Encriptacion
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    ' Claves de Licencias_Tipos (ObtenerPrecioBasico lee la 10) y columnas de gridTiposLicencia.
    Private Const Licencia_Basic As Integer = 10
    Private Const Licencia_PG As Integer = 20
    ''' <summary>
    ''' Column indexes into gridTiposLicencia; Col_PRO is never matched to a stored type directly,
    ''' it replaces Col_PG when the PG license also has a valid trial date.
    ''' </summary>
    Private Const Col_Basic As Integer = 1
    Private Const Col_PG As Integer = 2
    Private Const Col_PRO As Integer = 3

    ' Sin niveles de acceso detallados (0) la entrada se graba con False, como en frm_Principal.
    Private subNivelAccesoDetallado As Integer

    Private Sub OpenListingOptions(sender As Object, e As EventArgs) Handles btListados.Click
        ' Shown non-modally, so this form stays usable while the listing options are open.
        Dim frm As Listados_Principal.frmOpcionesListado = Listados_Principal.frmOpcionesListado.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        frm.Show()
    End Sub

    Private Sub OpenCharts(sender As Object, e As EventArgs) Handles cmdGraficos.Click
        Dim frm As Graficos.frmPrincipal = Graficos.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        frm.Show()
    End Sub

    Private Sub OpenSettings(sender As Object, e As EventArgs) Handles cmdConfiguracion.Click
        Dim frm As New Configuracion.frm_Principal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        Dim dr As DialogResult = frm.ShowDialog()

        ' Any result other than OK leaves this form open.
        If dr = Windows.Forms.DialogResult.OK Then Me.Close()
    End Sub

    Private Sub RequirePassword(sender As Object, e As EventArgs) Handles cmd_NivelesAcceso.Click
        ' The third argument is True only when subNivelAccesoDetallado equals 1. The audit entry
        ' is written before the password prompt, so it is recorded even if the password is then
        ' refused.
        DatabaseHelper.WriteAuditEntry(_dbConnection, DatabaseHelper.AppUserId, subNivelAccesoDetallado = 1)
        PedirPassword()
    End Sub

    Private Sub OpenAbout(sender As Object, e As EventArgs) Handles btAcercaDe.Click
        Dim f As AcercaDe.frm_Principal = AcercaDe.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, _resizer, _sessionKey)

        ' Only Cancel brings up the wait frame and its timer; OK or other results change nothing
        ' here.
        If f.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            frEspera.Visible = True
            tmrEspera.Enabled = True
        End If
    End Sub

    Private Sub ApplyLabelColors()
        lblTitulo.ForeColor = _colorer.Obtenercolorletra
        ' Every label after lblTitulo copies its color, so lblTitulo must be set first for the
        ' others to pick up the new value.
        lblInfoLicencia.ForeColor = lblTitulo.ForeColor
        lblInfoPrograma.ForeColor = lblTitulo.ForeColor
        lblNomUsuario.ForeColor = lblTitulo.ForeColor
        Label4.ForeColor = lblTitulo.ForeColor
        lblActualizaciones.ForeColor = lblTitulo.ForeColor
        ' lblInfoLicencia already holds lblTitulo's color at this point, so this label ends up
        ' with the same color.
        lblIDAzure.ForeColor = lblInfoLicencia.ForeColor
    End Sub

    Private Sub ShowBuyPanel(sender As Object, e As EventArgs) Handles cmdTienda.Click
        frComprar.Visible = True
    End Sub

    Private Sub OpenRegistration(sender As Object, e As EventArgs) Handles cmdActivarLicencia.Click
        Dim frm As New frm_RegistroAZ(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, _resizer, _sessionKey, True)

        If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            frEspera.Visible = True
            tmrEspera.Enabled = True
        End If

    End Sub

    Private Sub OpenMailService(sender As Object, e As EventArgs) Handles cmdEmails.Click
        MailLauncher.ShowServicioCorreos(_colorer, _resizer, _sessionKey)
    End Sub

    Private Sub OpenAttendance(sender As Object, e As EventArgs) Handles cmdAsistencia.Click
        Dim frm As Asistencia.frmPrincipal = Asistencia.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        ' Shown modally. The result does not change anything here.
        frm.ShowDialog()

    End Sub

    Private Sub ShowLicenseTypePanel(sender As Object, e As EventArgs) Handles cmdSalirTipoLicencia.Click
        frTipoLicencia.Visible = True
        tmrResaltoTipoLicencia.Enabled = True
    End Sub

    Private Sub OpenDatabaseConfig(sender As Object, e As EventArgs) Handles cmdConectarRed.Click
        Dim frm As New frmConexionBDTPV(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        Dim dr As DialogResult = frm.ShowDialog()

        If dr = Windows.Forms.DialogResult.OK Then
            MsgBox("Reinicie el programa para que los cambios tengan efecto.", MsgBoxStyle.OkOnly, "AVISO IMPORTANTE")
            Me.Close()
        End If
    End Sub

    Private Sub AlignLicensePanels()
        ' All three panels sit at Panel1's position, so only their Visible flags decide which one
        ' the user sees.
        frTipoLicencia.Location = Panel1.Location
        frTipoLicenciaPellarix.Location = Panel1.Location
        frComprar.Location = Panel1.Location
    End Sub

    Private Sub HighlightLicenseType(sender As Object, e As EventArgs) Handles cmdTipoLicencia.Click

        ' When the first table string contains the second, the Pellarix panel is shown and no grid
        ' column is highlighted.
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            frTipoLicenciaPellarix.Visible = True
        Else
            frTipoLicencia.Visible = True
            ' Example: a stored type of 20 selects column 2, and a valid trial date moves it to
            ' column 3 (PRO). A type of 10 selects column 1.
            Dim tipoLic As Integer = _licenseHelper.ObtenerTipoLic()
            If tipoLic = Licencia_Basic Then
                _retryCount = Col_Basic
            ElseIf tipoLic = Licencia_PG Then
                _retryCount = Col_PG
                Dim checker As New LicenseChecker(StringTable.ReadPrefixedString(732), DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
                If checker.HasValidTrialDate() Then _retryCount = Col_PRO
            End If
            ' For a type other than 10 or 20, _retryCount keeps whatever value it already had, and
            ' that value is used as the column index.
            gridTiposLicencia.Columns(_retryCount).DefaultCellStyle.BackColor = Color.Yellow
            tmrResaltoTipoLicencia.Enabled = True
        End If

    End Sub

    Private Sub AcceptTerms(sender As Object, e As EventArgs) Handles cmdActivarBasico.Click, cmdPasarBasico.Click

        Dim checker As New LicenseChecker(StringTable.ReadPrefixedString(732), DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        ' The trial is started before the terms dialog is shown, so it does not depend on how the
        ' user closes that dialog.
        checker.StartTrial()

        ' Same string test as in HighlightLicenseType; it picks which conditions form is shown.
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            Dim frm As New CondicionesUso.frmPrincipal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            Dim dr As DialogResult = frm.ShowDialog()
        Else
            Dim frm As New CondicionesUso.frmPrincipalTPV(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            Dim dr As DialogResult = frm.ShowDialog()
        End If

        ' Runs after either dialog closes, whatever result it returned.
        SaveAndClose(sender, e)
    End Sub

    Private Sub HandleEmptyPaint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub SetPanelTransparentBackground(sender As Object, e As PaintEventArgs) Handles lblGratuita.Paint, Label7.Paint, Label12.Paint, Label10.Paint, Label9.Paint, lblTerminal.Paint
        ' sender is typed Object, so this assignment is late-bound. It runs on every paint of the
        ' listed labels.
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub ShowTerms(sender As Object, e As EventArgs) Handles cmdCondiciones.Click
        ' Same branch as AcceptTerms, but the form is shown non-modally, and no trial is started
        ' and nothing is saved.
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            Dim frm As New CondicionesUso.frmPrincipal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            frm.Show()
        Else
            Dim frm As New CondicionesUso.frmPrincipalTPV(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Returns ConfigBloq_Pzs from the first Configuracion row. If the query returns no rows, it
    ''' returns the default of True.
    ''' </summary>
    Public Function MostrarAvisoPG() As Boolean
        Dim bAvisoPG As Boolean = True

        Dim strsql As String = "Select ConfigBloq_Pzs From Configuracion"
        Dim dr As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(strsql)

        If dr.Read Then
            ' The column value is converted implicitly to Boolean, and only the first row is read.
            bAvisoPG = _dbConnection.DevolverDatarowFromDatatable(dr).Item("ConfigBloq_Pzs")
        End If
        ' The reader is closed on both paths, whether or not a row was read.
        dr.Close()

        Return bAvisoPG
    End Function

End Class
End Namespace

' Shows startup notices according to the license state, offers the online update dialog, and
' animates the info strip with two timers. ShowLicenseNotice reads the state once into
' _estadoLicencia, may open a modal notice, then sets the status label and the buy and register
' buttons from that same value. ShowUpdateDialog closes the main form when the update dialog
' returns OK. tmrInfo hands control to tmrMovInfo, whose ticks slide the control held in
' _activePanel until it reaches the top, stop the move timer and stack another control beneath it.
Imports System.Security.Cryptography
Imports Utilidades.Utilidades1
Imports Utilidades.Redimensionar
Imports Avisos
Imports Registro


Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private Sub ShowLicenseNotice()
        'OBTENER TIPO DE LICENCIA
        _estadoLicencia = _utilities.ObtenerTipoLic()
        Dim FechaCaducidad As DateTime
        Dim TituloPrincipio As String = ""
        ' The dialog origin and size come from the form, menu and exit button positions, so the
        ' notice fills the area beside the menu. For example, Left 100 and fr_menu.Left 200 give
        ' P.X 317, and a form width of 1000 then gives T.Width 660.
        Dim P As Point
        P.X = Me.Left + fr_menu.Left + 17
        P.Y = Me.Top + 40 + frHijo.Top + cmd_Salir.Top - 25
        Dim T As Size
        T.Width = Me.Width - P.X - 23
        T.Height = Me.Height - P.Y - 42
        'TIPO 1 DEMO
        If _estadoLicencia = 1 Or _estadoLicencia = 4 Then
            '-FACTURA LIMITADA-
            Dim Hoy As Date
            FechaCaducidad = _utilities.ObtenerFechaCaducidad()
            Hoy = Date.Now
            ' States 1 and 4 show the notice only while more than seven days remain. With expiry
            ' 20 days away, today plus 7 is earlier and the dialog opens; with 5 days left it is
            ' skipped.
            If Hoy.AddDays(7) < FechaCaducidad Then
                TituloPrincipio = "Tus facturas "
                Dim Aviso As Avisos.frmAviso
                Aviso = New Avisos.frmAviso(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, P, T, _connectionInfo, FechaCaducidad, TituloPrincipio)
                Aviso.ShowDialog()
            End If
            'LICENCIA CADUCADA 
        ElseIf _estadoLicencia = 2 Then
            '-FACTURA LIMITADA-
            FechaCaducidad = _utilities.ObtenerFechaCaducidad()
            ' State 2 shows the notice for as long as the current moment is still before the
            ' expiry date, with no seven-day margin.
            If Date.Now < FechaCaducidad Then
                TituloPrincipio = "Tus facturas "
                Dim Aviso As Avisos.frmAviso
                Aviso = New Avisos.frmAviso(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, P, T, _connectionInfo, FechaCaducidad, TituloPrincipio)
                Aviso.ShowDialog()
            End If
            'TIPO LICENCIA PENDIENTE VALIDAR
        ElseIf _estadoLicencia = 5 Then
            Dim Aviso As Avisos.frmConfirmacionRegistro
            Dim f As New AccessDatabase.LicenseChecker(NombreCarpetaDatosAppData & "\" & "Data.dat", AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName)
            ' State 5 opens the confirmation dialog only when the checker reports that a scheduled
            ' check is due for this state.
            If f.IsScheduledCheckDue(_estadoLicencia) = True Then
                Aviso = New Avisos.frmConfirmacionRegistro(NombreCarpetaDatosAppData & "\" & "Data.dat", AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, AccessDatabase.DatabaseHelper.Connection)
                Aviso.ShowDialog()
            End If
            'TIPO LICENCIA PENDIENTE VALIDAR TELEFONO
        ElseIf _estadoLicencia = 6 Then
            Dim Aviso As Avisos.frmConfirmacionRegistro
            Dim f As New AccessDatabase.LicenseChecker(NombreCarpetaDatosAppData & "\" & "Data.dat", AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName)

            ' State 6 reads the stored status text into _currentLanguage and opens the
            ' confirmation dialog unless that text is exactly "Validando Registro".
            _currentLanguage = f.GetStoredStatus()

            If _currentLanguage <> "Validando Registro" Then
                Aviso = New Avisos.frmConfirmacionRegistro(NombreCarpetaDatosAppData & "\" & "Data.dat", AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, AccessDatabase.DatabaseHelper.Connection)
                Aviso.ShowDialog()
            End If
        End If


        'GESTIONAR OPCIONES CON EL TIPO DE LICENCIA
        lblTipoReg.Text = AccessDatabase.DatabaseHelper.GetStatusText(_estadoLicencia)
        ' Buttons are only made visible here, so states other than 1, 2 and 4 leave them as they
        ' were. State 2 shows only the register button.
        If _estadoLicencia = 1 Or _estadoLicencia = 4 Then
            cmdComprar.Visible = True
            cmdRegistrar.Visible = True
        ElseIf _estadoLicencia = 2 Then
            cmdRegistrar.Visible = True
        End If

    End Sub
    Private Function ShowUpdateDialog() As Boolean
        Dim Salir As Boolean = False
        Dim P As Point
        P.X = Me.Left + fr_menu.Left + 17
        P.Y = Me.Top + 40 + frHijo.Top + cmd_Salir.Top - 25
        Dim T As Size
        T.Width = Me.Width - P.X - 23
        T.Height = Me.Height - P.Y - 42


        Dim AvisoActEnLinea As Actualizaciones.frmAviso

        AvisoActEnLinea = New Actualizaciones.frmAviso(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, P, T, _connectionInfo)

        ' Only an OK result closes the form and returns True so the caller can stop. Any other
        ' result returns False and leaves the form open.
        Select Case AvisoActEnLinea.ShowDialog
            Case Windows.Forms.DialogResult.OK

                Salir = True
                Me.Close()

        End Select

        Return Salir
    End Function


    Private Sub OnInfoTimerTick(sender As Object, e As EventArgs) Handles tmrInfo.Tick
        ' When frExtras is showing it becomes the active panel, so the next move tick runs its
        ' branch. The move timer is started in every case.
        If frExtras.Visible = True Then
            _activePanel = frExtras
            tmrInfo.Enabled = True
        End If
        tmrMovInfo.Enabled = True
    End Sub


    Private Sub OnInfoMoveTimerTick(sender As Object, e As EventArgs) Handles tmrMovInfo.Tick
        ' Nothing moves until some panel has been made active.
        If Not _activePanel Is Nothing Then
            Select Case _activePanel.Name
                ' The control branches form a cycle in which each control, on reaching the top,
                ' places the next one below it: cmd_Ayuda places cmd_Hora, then cmd_usuario,
                ' cmd_Terminal, cmdTipoRegistro and back to cmd_Ayuda.
                Case "cmdTipoRegistro"
                    ' Each tick moves the active panel 5 pixels left and up; on reaching the top
                    ' it is pinned at 0, the move timer stops and the panel it replaces is placed
                    ' just below it.
                    _activePanel.Left -= 5
                    cmdTipoRegistro.Top -= 5
                    If cmdTipoRegistro.Top <= 0 Then
                        tmrMovInfo.Enabled = False
                        cmdTipoRegistro.Top = 0
                        _activePanel = cmdTipoRegistro
                        cmd_Ayuda.Top = cmdTipoRegistro.Height
                    End If
                Case "cmd_Terminal"
                    _activePanel.Left -= 5
                    cmd_Terminal.Top -= 5
                    ' Because the step is 5 pixels, Top can overshoot past zero, for example 3
                    ' becomes -2. That is why the test uses <= 0 rather than = 0.
                    If cmd_Terminal.Top <= 0 Then
                        tmrMovInfo.Enabled = False
                        cmd_Terminal.Top = 0
                        _activePanel = cmd_Terminal
                        cmdTipoRegistro.Top = cmd_Terminal.Height
                    End If
                Case "cmd_usuario"
                    _activePanel.Left -= 5
                    cmd_usuario.Top -= 5
                    If cmd_usuario.Top <= 0 Then
                        tmrMovInfo.Enabled = False
                        cmd_usuario.Top = 0
                        _activePanel = cmd_usuario
                        cmd_Terminal.Top = cmd_usuario.Height
                    End If
                Case "cmd_Hora"
                    _activePanel.Left -= 5
                    cmd_Hora.Top -= 5
                    If cmd_Hora.Top <= 0 Then
                        tmrMovInfo.Enabled = False
                        cmd_Hora.Top = 0
                        _activePanel = cmd_Hora
                        cmd_usuario.Top = cmd_Hora.Height
                    End If
                Case "cmd_Ayuda"
                    _activePanel.Left -= 5
                    cmd_Ayuda.Top -= 5
                    If cmd_Ayuda.Top <= 0 Then
                        tmrMovInfo.Enabled = False
                        cmd_Ayuda.Top = 0
                        _activePanel = cmd_Ayuda
                        cmd_Hora.Top = cmd_Ayuda.Height
                    End If
                Case "frExtras"
                    ' frExtras instead moves down 5 pixels per tick. While its top is still less
                    ' than frHijo's height, it is kept visible, both timers stay running with
                    ' tmrInfo at a 10 ms interval, and LayoutMarquee is called again. Starting at
                    ' top 0 with frHijo 100 pixels tall, this repeats for 19 ticks.
                    frExtras.Top += 5
                    If frExtras.Top < frHijo.Height Then
                        frExtras.Visible = True
                        tmrMovInfo.Enabled = True
                        tmrInfo.Interval = 10
                        tmrInfo.Enabled = True
                        LayoutMarquee()
                    End If
            End Select
        End If

    End Sub
End Class
End Namespace

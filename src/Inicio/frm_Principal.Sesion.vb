' Handles the main window's session: it loads company, user and till settings at startup,
' rearranges the menu by connection type, runs the password prompt that switches or ends the
' session, and shows the clock, marquee and extras panels. LoadStartupData fills the shared fields
' _defaultCustomerCode, _commercialName and pedirempleadocaja, and CargarAdmin reads the last of
' these, so LoadStartupData must run first. ObtenerUsuarioAplicacion maps the name formed from
' BackupDirectory and BackupFileName to an employee and sets DatabaseHelper.AppUserId. The audit
' entries written by PedirPassword and the lock handler use that value.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the listed _connectionInfo values change the layout, and any other value leaves the
    ''' menu as designed.
    ''' </summary>
    Private Sub ApplyMenuAccess()
        Select Case _connectionInfo
            Case "ENTRADA TRABAJADOR", "ENTRADA COMERCIAL", "CON CITA", "ENTRADA CLIENTE"
                btBonos.Visible = False
                btComisiones.Visible = False
                ' Each button takes the slot of the next one before that one moves, so the order
                ' of these assignments matters. For example, cmdFacturaE gets Button3's old
                ' position because it is read before Button3 is reassigned. The hidden btBonos and
                ' btComisiones never move, so btStock and cmdConfiguracion end up in their slots.
                cmdFacturaE.Location = Button3.Location
                Button3.Location = btClientesDeuda.Location
                btClientesDeuda.Location = btStock.Location
                btStock.Location = btBonos.Location
                btSMS.Location = btAcercaDe.Location
                btAcercaDe.Location = cmd_NivelesAcceso.Location
                cmd_NivelesAcceso.Location = cmdConfiguracion.Location
                cmdConfiguracion.Location = btComisiones.Location
            Case "IMAGEN", "ESTETICA", "TPV"
                ' For these modes the help image changes and cmdFacturaE is placed over
                ' cmdClinicas.
                LocucionVoz1.AudiosTipoProgramaAyuda = "images/menu_comercial_img.jpg"
                cmdFacturaE.Location = cmdClinicas.Location

        End Select


    End Sub

    ''' <summary>
    ''' The access-levels button follows the till's "ask for the employee" setting read in
    ''' LoadStartupData.
    ''' </summary>
    Private Sub CargarAdmin()
        cmd_NivelesAcceso.Visible = (pedirempleadocaja <> "No")
    End Sub

    Public Sub PedirPassword()

        Dim frContraseña As New frm_Contraseña(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        Dim DR As DialogResult

        ' OK ends the session and closes the main window. Any other result keeps it open and
        ' reloads the signed-in user before the audit entry, because that reload sets
        ' AppUserId.
        DR = frContraseña.ShowDialog()

        If DR = DialogResult.OK Then
            ' The end-of-session entry is written with user 0 rather than the current AppUserId.
            DatabaseHelper.WriteAuditEntry(_database, 0, False)
            Me.Close()
        Else
            ObtenerUsuarioAplicacion()
            DatabaseHelper.WriteAuditEntry(_database, DatabaseHelper.AppUserId, False)
            ' The form is recoloured after the user reload, so the new session's colours apply.
            _colorizer.ColorearFormulario(Me)

        End If

    End Sub

    Private Sub LoadStartupData()

        Dim dr As DataTableReader


        dr = _database.ConsultaBD_DataTableReader("select * from empresa")

        If dr.Read Then

            lblTitulo.Text = dr("Nombre")

            ' The logo loads only when the value is non-null, non-empty and the file exists under
            ' the startup folder's logos directory. Otherwise picLogo keeps its current image.
            If IsDBNull(dr("logotipo")) = False Then
                If dr("logotipo").ToString.Length > 0 Then

                    If System.IO.File.Exists(Application.StartupPath & "\logos\" & dr("logotipo")) Then
                        picLogo.Load(Application.StartupPath & "\logos\" & dr("logotipo"))
                    End If

                End If
            End If

        End If

        ' The user is resolved after the company row and before the default customer and till
        ' settings.
        ObtenerUsuarioAplicacion()


        'Obtenemos el cliente por defecto
        dr = _database.ConsultaBD_DataTableReader("select * from cliente_por_defecto")

        If dr.Read Then
            ' When the row exists but the column is null, CLI-00000 is used. When no row exists at
            ' all, CLI-00000 is inserted as that row.
            If IsDBNull(dr("pedirempleadocaja")) Then
                _defaultCustomerCode = "CLI-00000"
                _database.Update_BD_Local("clientes", "clientes", "", True, "Se insertó al no encontrar el cliente por defecto", True, "", "", "", -1)

            Else
                _defaultCustomerCode = dr("pedirempleadocaja")
            End If

        Else
            _defaultCustomerCode = "CLI-00000" 'Establecemos el cliente por defecto
            _database.GrabacionBD("insert into cliente_por_defecto values ('CLI-00000');")
        End If

        dr = _database.ConsultaBD_DataTableReader("select * from generales")

        If dr.Read Then
            _commercialName = IIf(IsDBNull(dr("Nombre")), "", dr("Nombre"))
        End If

        dr = _database.ConsultaBD_DataTableReader("select pedirempleadocaja from configuracion")

        If dr.Read Then
            ' A null value or a missing configuration row both give "No", which hides the
            ' access-levels button in CargarAdmin.
            pedirempleadocaja = IIf(IsDBNull(dr("pedirempleadocaja")) = True, "No", dr("pedirempleadocaja"))
        Else
            pedirempleadocaja = "No"
        End If

        dr.Close()

    End Sub

    Public Sub ObtenerUsuarioAplicacion()

        Dim dr As DataTableReader

        ' Single quotes in the name are doubled, so the name stays inside the SQL string literal.
        dr = _database.ConsultaBD_DataTableReader("select empleados.idempleado, empleados.IdCliente from personal , empleados where personal.idpersonal = empleados.idpersonal and personal.nombre = '" & Replace(DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName, "'", "''") & "'")

        If dr.Read Then
            cmd_Terminal.Text = "Login: " & dr("idempleado")
            ' AppUserId is -1 when there is no linked IdCliente, and otherwise takes the
            ' IdCliente value itself.
            If IsDBNull(dr("IdCliente")) Then
                lblUsuario.Text = "SIN USUARIO"
                lblInfoEmpleado.Text = lblUsuario.Text
                cmdEmpleado.Text = lblUsuario.Text
                DatabaseHelper.AppUserId = -1
            Else
                ' An empty value leaves the labels and AppUserId as they were.
                If dr("IdCliente").ToString.Length > 0 Then
                    lblUsuario.Text = GetEmployeeName(dr("IdCliente"))
                    lblInfoEmpleado.Text = lblUsuario.Text
                    cmdEmpleado.Text = lblUsuario.Text
                    DatabaseHelper.AppUserId = dr("IdCliente")
                End If
            End If
        End If


    End Sub

    Private Function GetEmployeeName(ByVal id As Integer) As String

        Dim Nombre As String = "SIN USUARIO"
        Dim dr As DataTableReader

        ' The id is an Integer, so it is concatenated into the query without quoting.
        dr = _database.ConsultaBD_DataTableReader("select nombre,apellido1 from cliente where idcliente = " & id)

        If dr.Read Then
            Nombre = dr("Nombre") & " " & dr("apellido1")
        End If

        ' "SIN USUARIO" is returned when no client row matches.
        Return Nombre

    End Function

    Private Sub OnExitClick(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        ' A logout entry is recorded before the window closes.
        _database.Update_BD_Local("logout", "logout", "", True, "Salida normal" & DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName & "'", True, "", "", "", -1)
        Me.Close()
    End Sub


    ''MENU DE INCIDENCIAS MARQUESINAS
    Private Sub OnMarqueeClick(sender As Object, e As EventArgs) Handles cmdTipoRegistro.Click, lblTipoReg.Click, PictureBox17.Click, cmd_Ayuda.Click, Label18.Click, PictureBox18.Click, cmd_Terminal.Click, Label21.Click, PictureBox21.Click, cmd_usuario.Click, lblUsuario.Click, PictureBox20.Click, cmd_Hora.Click, lblHora.Click, PictureBox19.Click
        ' Many labels, pictures and buttons share this handler. Each one shows the marquee, starts
        ' its two timers and then lays out the extras panel.
        frMarquesina.Visible = True
        tmrInfo.Enabled = True
        tmrMovInfo.Enabled = True
        PositionExtrasPanel()
    End Sub

    ''MENU EXTRA
    Private Sub PositionExtrasPanel()
        ''ZONA EXTRAS
        frExtras.Location = frMarquesina.Location
        frExtras.Width = frHijo.Width
        frExtras.Height = btAyuda.Height
        ' The width equals frHijo.Width, so this works out to 0. For example, 1024 - 1024 = 0,
        ' which pins the panel to the left edge. Its top stays at the marquee's.
        frExtras.Left = frHijo.Width - frExtras.Width

        frExtras.Visible = True
        tmrExtras.Enabled = True
        ''FIN EXTRAS
    End Sub

    Private Sub OnClockTick(sender As Object, e As EventArgs) Handles tmr_Reloj.Tick
        lblHora.Text = FormatDateTime(TimeOfDay, DateFormat.GeneralDate)
        lbl_Reloj.Text = TimeOfDay
    End Sub

    Private Sub OnClockShowClick(sender As Object, e As EventArgs) Handles Panel7.Click, lbl_hora_2.Click, PictureBox24.Click, cmdHora.Click
        Call SetClockPanelVisibility("CERRAR")
    End Sub


    ''' <summary>
    ''' Only "CERRAR" does anything here. It places the clock panel at the menu's top-left corner
    ''' and shows it. Any other string is ignored.
    ''' </summary>
    Private Sub SetClockPanelVisibility(ByVal accion As String)
        Select Case accion
            Case "CERRAR"
                fr_Reloj.Top = fr_menu.Top  'CENTRO
                fr_Reloj.Left = fr_menu.Left 'CENTRO
                fr_Reloj.Visible = True
        End Select
    End Sub

    Private Sub OnClockHideClick(sender As Object, e As EventArgs) Handles cmdSalirHora.Click
        Call HideClockPanel("CERRAR")
    End Sub

    ''' <summary>
    ''' Only "CERRAR" hides the clock panel, and any other string is ignored.
    ''' </summary>
    Private Sub HideClockPanel(ByVal accion As String)
        Select Case accion
            Case "CERRAR"
                fr_Reloj.Visible = False
        End Select
    End Sub

    Private Sub OnLockScreenClick(sender As Object, e As EventArgs) Handles cmd_NivelesAcceso.Click, frInfoEmpleado.Click, lblInfoEmpleado.Click, PictureBox23.Click, cmdEmpleado.Click
        ' An entry for the current user is written before the prompt, and PedirPassword then
        ' writes a second entry based on the dialog result.
        DatabaseHelper.WriteAuditEntry(_database, DatabaseHelper.AppUserId, False)
        PedirPassword()
    End Sub

End Class
End Namespace

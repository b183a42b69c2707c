' Event handlers and helpers for the main form. Most buttons first pass ValidarLicencia and then
' open a module form, handing it the shared database connection, backup folder and file, a
' resizer, and _connectionInfo. InitializeLanguage must run before those forms open, because it
' fills _connectionInfo from CODIGO_WEB (defaulting to "PELUQUERIA") and translates the form for
' any other type. On closing, the form may show pending electronic-invoice sends, then saves the
' printer-update string to the datos table.
Imports Utilidades.Conversion
Imports Utilidades.FicherosINI
Imports Utilidades.MiFecha
Imports Utilidades.Varios
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb
Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    ''' <summary>
    ''' Holds no state of its own, so every property read is a fresh query of the datos table.
    ''' </summary>
    Private vSesion As New Sesion
    Private actualizacionesImpresoras As String = ""
    ''' <summary>
    ''' GuardaConfiguracion is only allowed to write when this string is non-empty; see the
    ''' FormClosing handler.
    ''' </summary>
    Private cadenaactualizacion As String = ""

    ''' <summary>
    ''' Opciones de la sesión guardadas en la tabla datos (nombre, valor).
    ''' </summary>
    Private Class Sesion
        Public ReadOnly Property Modo_Ecotactil As Boolean
            Get
                ' The comparison is exact and case-sensitive, so a stored "true" or a missing
                ' value reads as False.
                Return AccessDatabase.DatabaseHelper.LeerDato("Modo_Ecotactil") = "True"
            End Get
        End Property
        Public ReadOnly Property FacturacionApi As Boolean
            Get
                Return AccessDatabase.DatabaseHelper.LeerDato("FacturacionApi") = "True"
            End Get
        End Property
    End Class

    Private Sub GuardaConfiguracion(ByVal acceso As Utilidades.ConexionBD, ByVal impresoras As String, ByVal hayActualizacion As Boolean)
        ' Returning early leaves the stored ActualizacionesImpresoras value untouched.
        If hayActualizacion = False Then Exit Sub
        ' OleDb binds parameters by position, not by name. The single "?" placeholder takes the
        ' first added parameter. The connection must already be open.
        Dim comando As New OleDbCommand("UPDATE datos SET valor = ? WHERE nombre = 'ActualizacionesImpresoras'", acceso._conexion)
        comando.Parameters.AddWithValue("?", impresoras)
        comando.ExecuteNonQuery()
    End Sub
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Every branch needs a valid licence. With VeriFactu on, the VF form opens. Otherwise,
    ''' once the limit notice has been shown, the PV form is used. The classic form, sized with the
    ''' shared _resizer, is used in the remaining case.
    ''' </summary>
    Private Sub OpenOptions(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFacturaE.Click
        ' If the licence check fails, nothing opens.
        If ValidarLicencia() Then
            If _hasVeriFactu Then
                ' A fresh RedimensionarNet is built on each click for the PV-family forms, while
                ' the classic branch reuses _resizer.
                Dim _vRedimension As New FacturacionElectronicaPV.RedimensionarNet(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName)
                Dim f As FacturacionElectronicaPV.frmOpcionesVF = FacturacionElectronicaPV.frmOpcionesVF.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _vRedimension, _connectionInfo)
                f.ShowDialog()
            ElseIf _avisoLimiteMostrado Then
                Dim _vRedimension As New FacturacionElectronicaPV.RedimensionarNet(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName)
                Dim f As FacturacionElectronicaPV.frmOpciones = FacturacionElectronicaPV.frmOpciones.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _vRedimension, _connectionInfo)
                f.ShowDialog()
            Else
                Dim f As FacturacionElectronica.frmOpciones = FacturacionElectronica.frmOpciones.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
                f.ShowDialog()
            End If
        End If
    End Sub
    Private Sub OpenScheduleControl(sender As Object, e As EventArgs) Handles bt_controlhorario.Click
        If ValidarLicencia() Then
            Dim f As Control_Horario.frmOpciones = Control_Horario.frmOpciones.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            ' Shown modelessly, so the main form stays usable. Attendance below uses a modal
            ' ShowDialog instead.
            f.Show
        End If
    End Sub
    Private Sub OpenAttendance(sender As Object, e As EventArgs) Handles cmdAsistencia.Click
        If ValidarLicencia() Then
            Dim f As Asistencia.frmPrincipal = Asistencia.frmPrincipal.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            f.ShowDialog()
        End If
    End Sub
    Private Sub RefreshWaitState(sender As Object, e As EventArgs) Handles tmrEspera.Tick
        ' Both values come from two separate reads of Modo_Ecotactil. When the mode is off, the
        ' timer switches itself off and will not tick again unless other code re-enables it.
        frEspera.Visible = vSesion.Modo_Ecotactil
        tmrEspera.Enabled = vSesion.Modo_Ecotactil
    End Sub
    Private Sub OpenMessaging(sender As Object, e As EventArgs) Handles cmdWhatsApp.Click
        If ValidarLicencia() Then
            Dim f As EnvioMensajes.frmPrincipal = EnvioMensajes.frmPrincipal.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
            f.Show
        End If
    End Sub
    Private Sub OpenHelpUrl(sender As Object, e As EventArgs) Handles cmdActualizar.Click
        Dim _vUrl As String = "https://www.empresa.example/"
        Process.Start(_vUrl)
    End Sub
    Private Overloads Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If _avisoLimiteMostrado Then
            Dim _FacturasE As New FacturacionElectronicaPV.ConexionNet(AccessDatabase.DatabaseHelper.Connection)
            Dim Provincia As String = FacturacionElectronicaPV.FuncionesComunes.ObtenerProvinciaEmisor(_FacturasE)
            ' Empty or one- and two-character province values skip the pending-sends check
            ' entirely.
            If Provincia.Length > 2 Then
                ' Pending sends are only checked when the province differs from the literal and
                ' FacturacionApi reads True.
                If (Provincia <> UCase("Pamplona") And vSesion.FacturacionApi) = True Then
                    If FacturacionElectronicaPV.FuncionesComunes.NumeroEnviosPendientes(_FacturasE) > 0 Then
                        Dim vPosicion As New Point(450, 200)
                        Dim vTamaño As New Size(580, 350)
                        ' Opened at a fixed position (450,200) and size (580×350) under the
                        ' "ADMINISTRADOR" user. It is modal, so closing waits until it is
                        ' dismissed.
                        Dim f As New FacturacionElectronicaPV.frmEnviosPendientes(_database._conexion, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, "ADMINISTRADOR", vPosicion, vTamaño)
                        f.ShowDialog()
                    End If
                End If
            End If
        End If
        ' This runs on every close, whatever the branch above did. It writes only when
        ' cadenaactualizacion is non-empty.
        GuardaConfiguracion(_database, actualizacionesImpresoras, Not cadenaactualizacion = "")
    End Sub
    Private Sub AlignPurchasePanel(sender As Object, e As EventArgs) Handles cmdComoComprar.Click
        ' The purchase panel is placed exactly over fr_menu, covering it.
        frComprar.Top = fr_menu.Top
        frComprar.Left = fr_menu.Left
        frComprar.Visible = True
    End Sub
    Private Sub HidePurchasePanel(sender As Object, e As EventArgs) Handles Button4.Click
        frComprar.Visible = False
    End Sub
    Private Sub ToggleMenuButtons(sender As Object, e As EventArgs) Handles frComprar.VisibleChanged
        ' Each button is set to the inverse of the panel's visibility. They hide while the panel
        ' shows and return when Button4 hides it.
        cmdActualizar.Visible = If(frComprar.Visible, False, True)
        cmdAyuda.Visible = If(frComprar.Visible, False, True)
        cmdComoComprar.Visible = If(frComprar.Visible, False, True)
        cmdRegistro.Visible = If(frComprar.Visible, False, True)
        cmdHora.Visible = If(frComprar.Visible, False, True)
        cmdEmpleado.Visible = If(frComprar.Visible, False, True)
        cmdConectarEnRed.Visible = If(frComprar.Visible, False, True)
        cmdAsistencia.Visible = If(frComprar.Visible, False, True)
    End Sub
    Private Sub OpenTestimonials(sender As Object, e As EventArgs)
        Dim f As Asistencia.frmTestimonio = Asistencia.frmTestimonio.Instance(AccessDatabase.DatabaseHelper.Connection, AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _resizer, _connectionInfo)
        f.ShowDialog()
    End Sub
    Private Sub RestartAssistant(sender As Object, e As EventArgs) Handles cmdAsistenteIA.Click
        ' The executable is looked up next to the running application. If it is absent, nothing is
        ' killed or started.
        Dim _sCaminoIA = Application.StartupPath + "\Asistente2025.exe"
        If IO.File.Exists(_sCaminoIA) Then
            Dim procName As String = "Asistente2025"
            ' GetProcessesByName takes the name without ".exe" and may return several instances.
            ' Each one is ended before the relaunch.
            Dim processes As Process() = Process.GetProcessesByName(procName)
            For Each proceso As Process In processes
                Try
                    ' Failures such as a process that already exited or access being denied are
                    ' swallowed, and the loop continues with the next instance.
                    proceso.Kill()
                    proceso.WaitForExit()
                Catch ex As Exception
                End Try
            Next
            ' This blocks the calling UI thread for two seconds before the new instance starts.
            Threading.Thread.Sleep(2000)
            Dim arguments As String = ""
            Dim process2 As New Process()
            process2.StartInfo.FileName = _sCaminoIA
            process2.StartInfo.Arguments = arguments
            process2.Start()
        End If
    End Sub
    Private Sub ShowNewDesignDialog(sender As Object, e As EventArgs) Handles lbldiseñonuevo.Click
        Dim F = New frmDiseñoNuevo(AccessDatabase.DatabaseHelper.BackupDirectory, AccessDatabase.DatabaseHelper.BackupFileName, _connectionInfo)
        ' On OK the form closes, which raises FormClosing, so the pending-sends check and
        ' configuration save still run.
        If F.ShowDialog() = DialogResult.OK Then
            MsgBox("Se ha cambiado el diseño, ABRE de nuevo el programa", vbInformation, "Informacion")
            Me.Close()
        End If
        ' Disposed whether or not the design was changed.
        F.Dispose()
    End Sub
#End Region

#Region "Funciones"
    Private Sub InitializeLanguage()
        LoadLanguages()
        ' Defaults to "PELUQUERIA" when CODIGO_WEB has no row, a null CODIGO_TIPO or an empty one.
        _connectionInfo = "PELUQUERIA"
        Dim Drt As DataTableReader = _database.ConsultaBD_DataTableReader("SELECT CODIGO_TIPO FROM CODIGO_WEB")
        If Drt.Read Then
            ' IIf evaluates both branches. A null CODIGO_TIPO becomes "PELUQUERIA" here, and an
            ' empty string is caught on the next line.
            _connectionInfo = IIf(IsDBNull(Drt.Item("CODIGO_TIPO")), "PELUQUERIA", Drt.Item("CODIGO_TIPO"))
            If _connectionInfo.Length = 0 Then _connectionInfo = "PELUQUERIA"
        End If
        ' Only non-default types are translated. For example, "ESTETICA" runs TraducirFormulario,
        ' while a null value leaves the form as designed.
        If _connectionInfo <> "PELUQUERIA" Then
            _languages = New Utilidades.Idiomas
            _languages.TraducirFormulario(AccessDatabase.DatabaseHelper.Connection, Me)
        End If
    End Sub
    Public Sub CargarDatosTipoPrograma()
        ' The value is upper-cased before matching, so "spa" maps to TxtSpa.Text. Unmatched values
        ' keep the raw string read from the start-up settings.
        Dim _Tipo_Programa As String = Utilidades.Metodos_ComandoSQL.RecuperarValorIniciar("Tipo_Programa")
        Dim Tipo_Programa = UCase(_Tipo_Programa)
        Select Case Tipo_Programa
            Case "PELUQUERIA" : _Tipo_Programa = ct_Peluqueria.Text
            Case "ESTETICA" : _Tipo_Programa = ct_Estetica.Text
            Case "DROGUERIA" : _Tipo_Programa = ct_Drogueria.Text
            Case "SPA" : _Tipo_Programa = TxtSpa.Text
            Case "CLINICAS" : _Tipo_Programa = ct_Clinicas.Text
            ' Several types share one caption. HERBOLARIOS reuses the DROGUERIA text, and
            ' STANDARD, VENDING, EXPOSICIONES and GASOLINERAS all use ct_Panaderia.Text.
            Case "HERBOLARIOS" : _Tipo_Programa = ct_Drogueria.Text
            Case "TEXTIL" : _Tipo_Programa = ct_textil.Text
            Case "SUPERMERCADO" : _Tipo_Programa = ct_supermercado.Text
            Case "STANDARD" : _Tipo_Programa = ct_Panaderia.Text
            Case "ZAPATERIA" : _Tipo_Programa = ct_zapateria.Text
            Case "VENDING" : _Tipo_Programa = ct_Panaderia.Text
            Case "EXPOSICIONES" : _Tipo_Programa = ct_Panaderia.Text
            Case "GASOLINERAS" : _Tipo_Programa = ct_Panaderia.Text
        End Select
        Dim Drt As DataTableReader = _database.ConsultaBD_DataTableReader("SELECT SECCION_BILDERBERG FROM CODIGO_WEB")
        If Drt.Read Then
            ' Writes only when the column holds fewer than two characters (empty or one
            ' character), so an existing value is not overwritten.
            If Drt.Item("SECCION_BILDERBERG").ToString.Length < 2 Then
                ' Single quotes are doubled before being embedded in the SQL literal, so O'X is
                ' sent as O''X.
                _database.Update_BD_Local("CODIGO_WEB", "ALTA_DIRECTA = '" & Replace(_Tipo_Programa, "'", "''") & "'", "", True, "", True, "", "", "", 0)
            End If
        End If
    End Sub
#End Region

End Class
End Namespace

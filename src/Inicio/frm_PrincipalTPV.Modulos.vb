' Wires the point-of-sale main menu buttons to the windows of other modules, and puts license
' checks in front of them. Each launcher passes on the same shared state: the database connection,
' the backup directory and file name, `_resizer` and `_sessionKey`. Every button handler calls
' `IsLicenseValid` first. Opening the cash register also needs `CheckLicenseExpired`, a
' `ComprobacionesCaja` check and `CompruebaCaducidadTicketBai` to pass, in that order, before the
' installed version string picks which cash window to show.
Imports Utilidades.NET
Imports Utilidades
Imports AccessDatabase


Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' A False from any of the four checks ends the handler with nothing opened. The Select takes
    ''' the first case whose list holds the installed version string: TPV names go to ShowCajaTPV,
    ''' textile names to ShowCajaTextil, and the third list to ShowCaja.
    ''' </summary>
    Private Sub OpenCashRegister(sender As Object, e As EventArgs) Handles btCaja.Click
        If IsLicenseValid() Then
            If CheckLicenseExpired() = True Then
                Dim ChC As New ComprobacionesCaja.ComprobacionesCaja(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                If ChC.Comprobar = True Then
                    If Me.CompruebaCaducidadTicketBai Then
                        Select Case miSistema.versinstalando
                            Case "VERSION_TPV_01", "VERSION_TPV_02", "VERSION_TPV_03", "VERSION_TPV_04", "VERSION_TPV_05", "VERSION_TPV_06", "VERSION_TPV_07", "VERSION_TPV_08", "VERSION_TPV_09", "VERSION_TPV_10"
                                CajaLauncher.ShowCajaTPV(_colorer, _resizer, _sessionKey)
                            Case "VERSION_TEXTIL_01", "VERSION_TEXTIL_02", "VERSION_TEXTIL_03", "VERSION_TEXTIL_04", "VERSION_TEXTIL_05", "VERSION_TEXTIL_06", "VERSION_TEXTIL_07", "VERSION_TEXTIL_08"
                                CajaLauncher.ShowCajaTextil(_colorer, _resizer, _sessionKey)
                            Case "VERSION_CAJA_01", "VERSION_CAJA_02", "VERSION_CAJA_03", "VERSION_CAJA_04", "VERSION_CAJA_05", "VERSION_CAJA_06", miSistema.versinstalando, "VERSION_CAJA_07", "VERSION_CAJA_08"
                                CajaLauncher.ShowCaja(_colorer, _resizer, _sessionKey)
                        End Select
                    End If
                End If
            End If

        End If



    End Sub

    ''' <summary>
    ''' Returns True only when the form has finished loading (`_isLoaded`) and the shared
    ''' `licenciaActiva` flag is True after the check below. In that case the limit-warning window
    ''' is shown non-modally before returning.
    ''' </summary>
    Public Function CompruebaCaducidadTicketBai() As Boolean
        Dim MiConexion As New FacturacionElectronicaPV.ConexionNet(Me._dbConnection._conexion)

        ' The backup path is built by joining directory and file name with no separator between
        ' them. When `TieneLicenciaActiva` returns False, the flag is set to True; otherwise it
        ' keeps whatever value it already had.
        If FacturacionElectronicaPV.FuncionesComunes.TieneLicenciaActiva(MiConexion, DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName) = False Then
            FacturacionElectronicaPV.FuncionesComunes.licenciaActiva = True
        End If
        If _isLoaded AndAlso FacturacionElectronicaPV.FuncionesComunes.licenciaActiva = True Then
            Dim Mre As New FacturacionElectronicaPV.RedimensionarNet(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            Dim avisoLimite As New FacturacionElectronicaPV.frmAvisoLimite(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, Mre, _sessionKey)
            avisoLimite.Show()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Maintenance, Agenda, Stock and debtor windows are all obtained through `Instance` factories
    ''' taking the same five arguments, then shown non-modally.
    ''' </summary>
    Private Sub OpenMaintenance(sender As Object, e As EventArgs) Handles btMantenimiento.Click

        If IsLicenseValid() Then
            Dim p As PrincipalMantenimiento.frm_PrincipalTPV = PrincipalMantenimiento.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            p.Show()

        End If

    End Sub

    ''' <summary>
    ''' The check applies only when the version string contains the name of the TPV enum member. For
    ''' example, "VERSION_TPV_03" leads to a license-type lookup, while "VERSION_TEXTIL_01" returns
    ''' True at once. On an expired mode or license id, it shows the expired notice non-modally and
    ''' returns False, so the caller opens nothing.
    ''' </summary>
    Private Function IsLicenseValid() As Boolean
        If miSistema.versinstalando.Contains(FacturacionElectronicaPV.TypeAplicacion.TPV.ToString) Then
            Dim compSoft As Integer = _licenseHelper.ObtenerTipoLic
            ' `Or` evaluates both integer comparisons; either expired code on its own is enough to
            ' block.
            If compSoft = FacturacionElectronicaPV.CompSoftware.ModoCaducado Or compSoft = FacturacionElectronicaPV.CompSoftware.IdLicenciaCaducada Then
                Dim _frmCaducado As New Avisos.frmModCaducado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
                _frmCaducado.Show()
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Help opens through `_resizer.AbrirAyuda` with an empty child-control name and a path made of
    ''' the startup folder plus a resource string.
    ''' </summary>
    Private Sub OpenHelp2(sender As Object, e As EventArgs)
        Dim controlhijo As String = ""
        _resizer.AbrirAyuda(controlhijo, Application.StartupPath & My.Resources.fsini)

        ' TPV versions also open the web help resource through `Process.Start`, which passes it to
        ' the shell's default handler.
        If miSistema.versinstalando.Contains(FacturacionElectronicaPV.TypeAplicacion.TPV.ToString) Then
            Dim ventanaWeb As String = My.Resources.urlAyudaNet
            Process.Start(ventanaWeb)

        End If




    End Sub

    Private Sub OpenAgenda(sender As Object, e As EventArgs) Handles btAgenda.Click
        If IsLicenseValid() Then
            Dim p As Agenda.frm_PrincipalTPV = Agenda.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)

            p.Show()
        End If

    End Sub

    Private Sub OpenStock(sender As Object, e As EventArgs) Handles btStock.Click
        If IsLicenseValid() Then
            Dim f As Stock.frmPrincipalTPV = Stock.frmPrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            f.Show()

        End If

    End Sub

    Private Sub OpenClientsWithDebt(sender As Object, e As EventArgs) Handles btClientesDeuda.Click
        If IsLicenseValid() Then
            Dim f As ClientesConDeuda.frmClientesConDeuda = ClientesConDeuda.frmClientesConDeuda.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            f.Show()

        End If

    End Sub

    ''' <summary>
    ''' Unlike the other launchers, promotions uses `ShowDialog`, so the main menu is blocked until
    ''' that window closes.
    ''' </summary>
    Private Sub OpenPromotions(sender As Object, e As EventArgs) Handles Button3.Click
        If IsLicenseValid() Then
            Dim s As Promociones.frm_PrincipalTPV = Promociones.frm_PrincipalTPV.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
            s.ShowDialog()
        End If
    End Sub

End Class
End Namespace

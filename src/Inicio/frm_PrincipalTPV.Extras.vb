' Event handlers on the main point-of-sale form. Two buttons show or hide purchase and license
' panels from integers read through PayloadReader. Help and testimonial windows receive the
' DatabaseHelper connection, backup directory, backup file name, a resizer and _sessionKey.
' Another handler restarts the assistant executable in the startup folder, and an accepted design
' dialog creates a file and closes the form.
Imports System.IO
Imports System.Threading
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Private Sub UpdatePurchaseVisibility(sender As Object, e As EventArgs) Handles Button7.Click
        ' Any nonzero value shows the panel, and zero hides it.
        frComprar.Visible = PayloadReader.ReadInt32(30336) <> 0
    End Sub

    Private Sub UpdateLicenseVisibility(sender As Object, e As EventArgs) Handles Button5.Click
        frTipoLicenciaPellarix.Visible = PayloadReader.ReadInt32(30340) <> 0
        frComprar.Visible = PayloadReader.ReadInt32(30344) <> 0
    End Sub

    Private Sub OpenHelp(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        Dim rd As New CodigoBarras.Redimensionar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        ' The help form gets a new Redimensionar on each click, while ShowTestimonial passes the
        ' form's _resizer field instead.
        Dim frm As CodigoBarras.frmMenuAyuda = CodigoBarras.frmMenuAyuda.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, rd, _sessionKey)
        frm.Show()
    End Sub

    Private Sub ShowTestimonial(sender As Object, e As EventArgs)
        Dim frm As Asistencia.frmTestimonio = Asistencia.frmTestimonio.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _sessionKey)
        frm.ShowDialog()
    End Sub


    Private Sub RestartAssistant(sender As Object, e As EventArgs) Handles cmdAsistenteIA.Click

        Dim strAsistenteVirtual As String = Application.StartupPath + "\AsistenteVirtualSeldador.exe"
        If File.Exists(strAsistenteVirtual) Then

            Dim strAsistente As String = "AsistenteVirtualSeldador"

            Dim procesos As Process() = Process.GetProcessesByName(strAsistente)
            'Cerramos el asistente virtual si lo hubiera abierto
            For Each p As Process In procesos
                ' Kill can throw if the process already ended, so the empty Catch lets the loop go
                ' on to the other processes.
                Try
                    p.Kill()
                    p.WaitForExit()
                Catch ex As Exception
                    'Ignoramos el proceso que no se puede cerrar
                End Try
            Next

            ' Thread.Sleep treats this value as milliseconds and blocks the UI thread before the
            ' relaunch.
            Thread.Sleep(PayloadReader.ReadInt32(30356))

            Dim args = ""

            Dim proc As New Process

            proc.StartInfo.FileName = strAsistenteVirtual
            proc.StartInfo.Arguments = args

            ' Nothing is started when the executable is missing, because the If around this block
            ' skips it.
            proc.Start()

        End If


    End Sub


    Private Sub OpenDesignDialog(sender As Object, e As EventArgs) Handles lbldiseñonuevo.Click
        Dim frm As frmDiseñoNuevo = New frmDiseñoNuevo(DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _sessionKey)
        If frm.ShowDialog = DialogResult.OK Then
            DatabaseHelper.TryCreateFile(DatabaseHelper.AppDirectory + StringTable.ReadPrefixedString(35084))
            MsgBox("Reinicie el Seldador para que vea los cambios en el diseño del programa.", vbOKOnly + vbInformation, "Aviso")
            Me.Close()
        End If
        ' Dispose runs whether or not OK was chosen, since a form shown with ShowDialog is not
        ' disposed on close.
        frm.Dispose()
    End Sub

End Class
End Namespace

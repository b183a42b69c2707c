' Opens the promotions or mail service window with ShowDialog, so each call blocks until that
' window closes; both get DatabaseHelper's shared connection, backup directory and backup file
' name.
Imports Utilidades

Namespace AccessDatabase
    Module MailLauncher

        Friend Sub ShowPromociones(ByVal colores As Colorear, ByVal ajuste As Redimensionar, ByVal titulo As String)
            Dim frm As Promociones.frm_Principal = Promociones.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, ajuste, titulo)
            frm.ShowDialog()
        End Sub

        Friend Sub ShowServicioCorreos(ByVal colores As Colorear, ByVal ajuste As Redimensionar, ByVal titulo As String)
            ' Uses the same shared connection and machine ids as the till windows.
            Dim frm As ServicioCorreos.frmPrincipal = ServicioCorreos.frmPrincipal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, titulo)
            frm.ShowDialog()
        End Sub

    End Module
End Namespace

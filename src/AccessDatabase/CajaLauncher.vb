' Opens one of three till windows, each obtained through that form's Instance factory and shown
' with Show, so the caller carries on while it stays open. All three pass DatabaseHelper's shared
' connection, backup directory and backup file name, so DatabaseHelper must be set up before any
' of them runs.
Imports Utilidades

Namespace AccessDatabase
    Module CajaLauncher

        ''' <summary>
        ''' Each till window receives the shared DatabaseHelper connection plus this machine's disk id
        ''' and processor id.
        ''' </summary>
        Friend Sub ShowCajaTextil(ByVal colores As Colorear, ByVal ajuste As Redimensionar, ByVal titulo As String)
            Dim frm As Caja_Textil.frm_Caja = Caja_Textil.frm_Caja.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, colores, ajuste, titulo)
            frm.Show()
        End Sub

        Friend Sub ShowCajaTPV(ByVal colores As Colorear, ByVal ajuste As Redimensionar, ByVal titulo As String)
            Dim frm As Caja_TPV.frm_Caja = Caja_TPV.frm_Caja.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, colores, ajuste, titulo)
            frm.Show()
        End Sub

        Friend Sub ShowCaja(ByVal colores As Colorear, ByVal ajuste As Redimensionar, ByVal titulo As String)
            ' Unlike the other two, this form gets no colour settings; colores is accepted here
            ' but not passed on.
            Dim frm As Caja.frm_Caja = Caja.frm_Caja.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, ajuste, titulo)
            frm.Show()
        End Sub

    End Module
End Namespace

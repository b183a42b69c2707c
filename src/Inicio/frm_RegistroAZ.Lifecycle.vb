' On load the form shows its initial screen; the exit button closes it with a dialog result read
' at runtime.
Namespace Inicio
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

    Private Sub CloseWithDialogResult(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Salir.Click
        ' Set before Close so that a ShowDialog caller receives this value.
        DialogResult = CType(AccessDatabase.PayloadReader.ReadInt32(32252), System.Windows.Forms.DialogResult)
        Me.Close()
    End Sub

    Private Sub ShowInitialScreenOnLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        PantallaInicial()

    End Sub

End Class
End Namespace

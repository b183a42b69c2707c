' Stand-in for the suite's Utilidades.frmEscala: a plain dialog about the screen scale; returns OK or Cancel (its callers pass and read nothing else).
Namespace Utilidades
    Public Class frmEscala
        Inherits Form

        Public Sub New()
            Text = "Escala de pantalla"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MaximizeBox = False
            MinimizeBox = False
            ClientSize = New Size(360, 150)

            Dim lblEscala As New Label With {.Text = "La escala de la pantalla es mayor del 100 %. ¿Ajustar el programa a la pantalla?",
                                             .Location = New Point(20, 15), .Size = New Size(320, 40)}
            Dim cmdAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(180, 105)}
            Dim cmdCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(265, 105)}
            Controls.AddRange(New Control() {lblEscala, cmdAceptar, cmdCancelar})
            AcceptButton = cmdAceptar
            CancelButton = cmdCancelar
        End Sub
    End Class
End Namespace

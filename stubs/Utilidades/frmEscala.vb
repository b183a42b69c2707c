' Stand-in for the suite's Utilidades.frmEscala: a plain dialog to pick the screen scale; returns OK or Cancel (its callers pass and read nothing else).
Namespace Utilidades
    Public Class frmEscala
        Inherits Form

        Private ReadOnly cbEscala As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(20, 60), .Width = 120}

        Public Sub New()
            Text = "Escala de pantalla"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MaximizeBox = False
            MinimizeBox = False
            ClientSize = New Size(360, 150)

            Dim lblEscala As New Label With {.Text = "La escala de la pantalla es mayor del 100 %. Elija la escala con la que ver el programa:",
                                             .Location = New Point(20, 15), .Size = New Size(320, 40)}
            cbEscala.Items.AddRange(New Object() {"100 %", "125 %", "150 %", "175 %", "200 %"})
            cbEscala.SelectedIndex = 0
            Dim cmdAceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Location = New Point(180, 105)}
            Dim cmdCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(265, 105)}
            Controls.AddRange(New Control() {lblEscala, cbEscala, cmdAceptar, cmdCancelar})
            AcceptButton = cmdAceptar
            CancelButton = cmdCancelar
        End Sub

        ''' <summary>The chosen scale in percent.</summary>
        Public ReadOnly Property Escala As Integer
            Get
                Return CInt(Val(cbEscala.Text))
            End Get
        End Property

    End Class
End Namespace

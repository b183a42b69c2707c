Namespace Inicio
''' <summary>
''' Aviso de la primera instalación del componente de informes (instalarReport).
''' </summary>
Public Class frmPrimeraInstalacion
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim texto As New Label With {.Text = "Primera instalación: se instalará el componente de informes.", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Dim aceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Controls.Add(texto)
        ' Controls added later are docked first, so the bottom-docked button takes its strip and
        ' the fill label gets the rest.
        Controls.Add(aceptar)
        ' Enter presses Aceptar, whose OK DialogResult closes the form when shown with ShowDialog.
        AcceptButton = aceptar
        ClientSize = New Size(360, 140)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Primera instalación"
    End Sub
End Class
End Namespace

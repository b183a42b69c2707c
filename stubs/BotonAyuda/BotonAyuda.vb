' Stand-in for the suite's BotonAyuda control: a help button that opens its WebAyuda page in the default browser.
Namespace BotonAyuda
    Public Class BotonAyuda
        Inherits UserControl

        Private ReadOnly _boton As New Button With {.Dock = DockStyle.Fill, .Text = "?"}

        Public Property WebAyuda As String = ""

        Public Sub New()
            Size = New Size(34, 32)
            Controls.Add(_boton)
            AddHandler _boton.Click, AddressOf AbrirAyuda
        End Sub

        Private Sub AbrirAyuda(sender As Object, e As EventArgs)
            If Not String.IsNullOrEmpty(WebAyuda) Then Process.Start(WebAyuda)
        End Sub
    End Class
End Namespace

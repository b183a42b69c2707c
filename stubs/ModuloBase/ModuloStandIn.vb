' Shared base of the stand-ins for the suite's module windows (whole programs not in this project): a plain window naming the module and the text it was given, with Aceptar/Cerrar.
Namespace Stubs
    Public Class ModuloStandIn
        Inherits Form

        Private ReadOnly _etiqueta As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Padding = New Padding(12)}
        Private _textoRecibido As String = ""

        Public Sub New()
            Dim aceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
            Dim cerrar As New Button With {.Text = "Cerrar", .DialogResult = DialogResult.Cancel}
            Dim botones As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
            AddHandler aceptar.Click, AddressOf Pulsado
            AddHandler cerrar.Click, AddressOf Pulsado
            botones.Controls.Add(cerrar)
            botones.Controls.Add(aceptar)
            Controls.Add(_etiqueta)
            Controls.Add(botones)
            AcceptButton = aceptar
            CancelButton = cerrar
            ClientSize = New Size(460, 200)
            StartPosition = FormStartPosition.CenterScreen
            Text = Me.GetType().FullName
            MostrarTexto()
        End Sub

        ''' <summary>The title or language text the caller handed to the module.</summary>
        Public Property TextoRecibido As String
            Get
                Return _textoRecibido
            End Get
            Set(value As String)
                _textoRecibido = value
                MostrarTexto()
            End Set
        End Property

        Private Sub MostrarTexto()
            _etiqueta.Text = "Módulo " & Me.GetType().FullName & " (sustituto: este módulo no forma parte del programa)" & vbCrLf & vbCrLf & "Texto recibido: " & _textoRecibido
        End Sub

        ' A modal window closes by itself once DialogResult is set; a modeless one is closed here.
        Private Sub Pulsado(sender As Object, e As EventArgs)
            DialogResult = CType(sender, Button).DialogResult
            If Not Modal Then Close()
        End Sub
    End Class
End Namespace

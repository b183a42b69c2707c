' Stand-in for the suite's PanelTactil.ObjetoPanel control: one button of the touch panel, showing a text and an image, that raises ClickBoton with itself when clicked.
Namespace PanelTactil
    Public Class ObjetoPanel
        Inherits UserControl

        ''' <summary>Raised on a click anywhere on the button; e is the clicked ObjetoPanel.</summary>
        Public Event ClickBoton(sender As Object, e As Object)

        Private ReadOnly _fondo As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _imagen As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly _texto As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .BackColor = Color.Transparent}
        Private _mostrarImagen As Boolean = True

        ''' <summary>The caller's object behind the button.</summary>
        Public Property Valor As Object

        Public Sub New()
            ' The frame colour (ColorMarcoBoton) shows in the padding around the button.
            Padding = New Padding(2)
            Cursor = Cursors.Hand
            _fondo.Controls.Add(_imagen)
            _fondo.Controls.Add(_texto)
            Controls.Add(_fondo)
            For Each parte As Control In New Control() {Me, _fondo, _imagen, _texto}
                AddHandler parte.Click, AddressOf Pulsado
            Next
            Colocar()
        End Sub

        Public Property AlineacionTextoLabel As ContentAlignment
            Get
                Return _texto.TextAlign
            End Get
            Set(value As ContentAlignment)
                _texto.TextAlign = value
            End Set
        End Property

        Public Property ColorBoton As Color
            Get
                Return _fondo.BackColor
            End Get
            Set(value As Color)
                _fondo.BackColor = value
            End Set
        End Property

        Public Property ColorLetraLabel As Color
            Get
                Return _texto.ForeColor
            End Get
            Set(value As Color)
                _texto.ForeColor = value
            End Set
        End Property

        Public Property ColorMarcoBoton As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property FuenteTextoBoton As Font
            Get
                Return _texto.Font
            End Get
            Set(value As Font)
                _texto.Font = value
                Colocar()
            End Set
        End Property

        Public Property ImagenPictureBox As Image
            Get
                Return _imagen.Image
            End Get
            Set(value As Image)
                _imagen.Image = value
                Colocar()
            End Set
        End Property

        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode
            Get
                Return _imagen.SizeMode
            End Get
            Set(value As PictureBoxSizeMode)
                _imagen.SizeMode = value
            End Set
        End Property

        Public Property MostrarImagen As Boolean
            Get
                Return _mostrarImagen
            End Get
            Set(value As Boolean)
                _mostrarImagen = value
                Colocar()
            End Set
        End Property

        Public Property TextoLabel As String
            Get
                Return _texto.Text
            End Get
            Set(value As String)
                _texto.Text = value
            End Set
        End Property

        Public Property VisibleLabel As Boolean
            Get
                Return _texto.Visible
            End Get
            Set(value As Boolean)
                _texto.Visible = value
            End Set
        End Property

        ' With an image the text takes a strip at the bottom, without one the whole button.
        Private Sub Colocar()
            Dim conImagen As Boolean = _mostrarImagen AndAlso _imagen.Image IsNot Nothing
            _imagen.Visible = conImagen
            _texto.Dock = If(conImagen, DockStyle.Bottom, DockStyle.Fill)
            _texto.Height = _texto.Font.Height * 2 + 4
        End Sub

        Private Sub Pulsado(sender As Object, e As EventArgs)
            RaiseEvent ClickBoton(Me, Me)
        End Sub
    End Class
End Namespace

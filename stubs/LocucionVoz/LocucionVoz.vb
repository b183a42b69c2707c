' Stand-in for the suite's LocucionVoz controls (voice-over buttons): plain buttons holding their audio settings; there is no audio engine here, so a click plays nothing.
Namespace LocucionVoz
    Public Class LocucionVoz
        Inherits UserControl

        Private ReadOnly _boton As New Button With {.Dock = DockStyle.Fill}
        Private _cambiarTextoBoton As String = ""

        Public Property AudiosBotonAyuda As String
        Public Property AudiosNomPrograma As String
        Public Property AudiosTipoProgramaAyuda As String
        Public Property IdAudio As String

        ''' <summary>The button's texts separated by "|"; the last one is the resting text.</summary>
        Public Property CambiarTextoBoton As String
            Get
                Return _cambiarTextoBoton
            End Get
            Set(value As String)
                _cambiarTextoBoton = value
                _boton.Text = value.Split("|"c).Last()
            End Set
        End Property

        Public Sub New()
            Size = New Size(200, 40)
            Controls.Add(_boton)
        End Sub
    End Class

    Public Class LocucionVozMini
        Inherits UserControl

        Private ReadOnly _boton As New Button With {.Dock = DockStyle.Fill, .Text = "♪"}

        Public Property AudiosBotonAyuda As String
        Public Property AudiosNomPrograma As String
        Public Property AudiosTipoProgramaAyuda As String
        Public Property IdAudio As String

        Public Property ColorFondoBoton As Color
            Get
                Return _boton.BackColor
            End Get
            Set(value As Color)
                _boton.BackColor = value
            End Set
        End Property

        Public Sub New()
            Size = New Size(32, 32)
            Controls.Add(_boton)
        End Sub
    End Class
End Namespace

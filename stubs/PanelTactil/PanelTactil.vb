' Stand-in for the suite's PanelTactil control (touch panel): lays out the ObjetoPanel buttons it is given in a grid of NumColumnasPanelInterno x NumFilasPanelInterno cells, scrolling down when there are more.
Namespace PanelTactil
    Public Class PanelTactil
        Inherits UserControl

        Public Property ColorActivado As Boolean
        Public Property ColorVisible As Boolean
        Public Property FlechaDerVisible As Boolean
        Public Property FlechaIzqVisible As Boolean
        Public Property MovimientoActivado As Boolean
        Public Property MovimientoVisible As Boolean
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property NumFilasPanelInterno As Integer = 1

        Public Property ColorFondoPanel As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Sub New()
            AutoScroll = True
        End Sub

        ''' <summary>Shows one button per ObjetoPanel of the list, in list order.</summary>
        Public Sub MostrarLista(lista As List(Of Object))
            Controls.Clear()
            For Each boton As ObjetoPanel In lista
                Controls.Add(boton)
            Next
            Colocar()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Colocar()
        End Sub

        Private Sub Colocar()
            Dim columnas As Integer = Math.Max(1, NumColumnasPanelInterno)
            Dim filas As Integer = Math.Max(1, NumFilasPanelInterno)
            ' Room for the scroll bar when the buttons do not fit in one screen of cells.
            Dim anchoUtil As Integer = Width - If(Controls.Count > columnas * filas, SystemInformation.VerticalScrollBarWidth, 0)
            Dim ancho As Integer = anchoUtil \ columnas
            Dim alto As Integer = Height \ filas
            ' The grid places every button itself, so each keeps to its cell instead of its own anchoring.
            For i As Integer = 0 To Controls.Count - 1
                Controls(i).Anchor = AnchorStyles.Top Or AnchorStyles.Left
                Controls(i).SetBounds((i Mod columnas) * ancho, (i \ columnas) * alto + AutoScrollPosition.Y, ancho, alto)
            Next
        End Sub
    End Class
End Namespace

' Shows a promotional popup with a discount, a series label, a store link and a countdown to the
' end of the promotion. The constructor fills in the texts and colours and places the window as an
' 8-pixel strip just above the given point. From there, tmrAbre grows it upward to 160 pixels and
' then starts tmrHoras. tmrHoras refreshes the countdown, and after 3000 counter units it starts
' tmrCierra, which fades the window, closes it and raises Cierra_Promocion_1.
Namespace Inicio
Public Class frmPromocion_1
    Dim adr_tienda As String = ""
    'Tiempo de desfase de unos 3 segundos, están las ventanas más visibles o no
    Dim Permitir_Desplazamiento_Cerrar As Boolean = False
    ''' <summary>
    ''' Grows by 50 on each tmrHoras tick, so the fade starts after 60 ticks.
    ''' </summary>
    Dim Contador_Ventanas As Integer = 0
    Dim Horas_Promocion As Long = 0

    Public Sub New(ByVal valorDescuento As Double, ByVal fInicio As Date, ByVal serie As String, ByVal horasPromocion As Long, ByVal colorFondo As Color, ByVal colorLetra As Color, ByVal urlTienda As String, ByVal posicion As Point, ByVal Desplazamiento_Cerrar As Boolean)

        Me.InitializeComponent()
        Horas_Promocion = horasPromocion
        Me.lblDescuento.Text = valorDescuento.ToString & "%"
        ' Replaces the "000" placeholder in Label2's text with the series.
        Me.Label2.Text = Me.Label2.Text.Replace("000", serie)
        ' Together with Horas_Promocion, this sets the end time that Calcular_Tiempo counts down
        ' to.
        Me.fInicioPromo1 = fInicio

        'Se establece el color de fondo del formulario personalizado
        Me.BackColor = colorFondo

        'Aquí se reciben las coordenadas del formulario.
        Me.Location = posicion

        ' Top moves up 8 and Height is 8, so the bottom edge sits at posicion.Y, and tmrAbre keeps
        ' it there while growing.
        Me.Top = Me.Top - 8
        Me.Height = 8


        'Se establece el color de las letras del formulario personalizado
        Me.Label1.ForeColor = colorLetra
        Me.lblDescuento.ForeColor = colorLetra
        Me.Label2.ForeColor = colorLetra
        Me.Label3.ForeColor = colorLetra
        Me.lblHoras.ForeColor = colorLetra
        Me.Label5.ForeColor = colorLetra
        Permitir_Desplazamiento_Cerrar = Desplazamiento_Cerrar
        ' Fills lblHoras now, so it shows a time before tmrHoras starts ticking.
        Calcular_Tiempo()
        adr_tienda = urlTienda
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        System.Diagnostics.Process.Start(adr_tienda)
    End Sub
    Private Sub tmrHoras_Tick(sender As Object, e As EventArgs) Handles tmrHoras.Tick

        Contador_Ventanas += 50
        Calcular_Tiempo()

        'Ahora hay que detener la ventana cuando se quede parada en su posición
        If Contador_Ventanas < 3000 = False Then
            tmrCierra.Enabled = True
        End If

    End Sub
    Private Sub Calcular_Tiempo()
        Dim segundos As String = ""
        Dim minutos As String = ""
        Dim horas As String = ""
        'Saco el tiempo que le queda de vida

        horas = DateDiff(DateInterval.Hour, Date.Now, Me.fInicioPromo1.AddHours(Horas_Promocion))
        minutos = DateDiff(DateInterval.Minute, Date.Now, Me.fInicioPromo1.AddHours(Horas_Promocion)) Mod 60
        segundos = DateDiff(DateInterval.Second, Date.Now, Me.fInicioPromo1.AddHours(Horas_Promocion)) Mod 60
        ' Pads only single characters, so 100 or more hours stay three digits wide.
        If horas.Length = 1 Then horas = "0" & horas
        If minutos.Length = 1 Then minutos = "0" & minutos
        If segundos.Length = 1 Then segundos = "0" & segundos


        Me.lblHoras.Text = horas & ":" & minutos & ":" & segundos

    End Sub
    Private Sub tmrAbre_Tick(sender As Object, e As EventArgs) Handles tmrAbre.Tick
        ' Starting from 8, the window reaches 160 after 19 ticks.
        If Me.Height < 160 Then
            Me.Height = Me.Height + 8
            Me.Top = Me.Top - 8
        Else
            Me.Height = 160
            tmrAbre.Enabled = False
            tmrHoras.Enabled = True
        End If
    End Sub
    Private Sub tmrCierra_Tick(sender As Object, e As EventArgs) Handles tmrCierra.Tick

        If Me.Opacity > 0 Then
            ' Falls 0.01 per tick, so a fully opaque window fades in about 100 ticks.
            Me.Opacity = Me.Opacity - 0.01
            If Permitir_Desplazamiento_Cerrar = True Then
                Me.Top = Me.Top - 1
                Me.Left = Me.Left - 1
            Else
                Me.Top = Me.Top - 1
            End If
        Else
            Me.Opacity = 0
            tmrHoras.Enabled = False
            tmrCierra.Enabled = False
            ' Close fires Closing, which raises Cierra_Promocion_1.
            Me.Close()
        End If

    End Sub

    Public Event Cierra_Promocion_1()
    Private Sub frmPromocion_1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        RaiseEvent Cierra_Promocion_1()
    End Sub

    Dim fInicioPromo1 As Date
End Class
End Namespace

' A startup splash form that closes itself with DialogResult.OK once its splash timer has ticked
' more than 200 times. The constructor taking a connection colours the form and may translate it;
' on Load it records a first-run row in actualizaciones and shows the licence-expiry widgets. The
' Boolean constructor sets sólo_abre, which on Load recolours the panels and labels instead. Once
' the form is shown, that mode also starts a marquee timer that scrolls two picture boxes.
' Parametrizacion assigns those boxes and runs on Load, before either timer is enabled in Shown.
Imports System.Data.OleDb
Imports System.Media
Imports System.Net.Mail
Imports Utilidades
Imports AccessDatabase


Namespace Inicio
Public Class frm_Splash
    Dim oConn As OleDbConnection
    Private colorear As Utilidades.Colorear
    Dim nodoSession As String
    Dim vbl As VariablesIniciales = New VariablesIniciales
    Dim i_proc, i_disco_num As String
    Dim txtTraducido As String
    Dim traductor As Utilidades.Idiomas
    Dim sólo_abre As Boolean
    ''' <summary>
    ''' Counts splash timer ticks; reset to zero by both constructors.
    ''' </summary>
    Private contimerfinsplash As Integer
    Private cxBD As Utilidades.ConexionBD
    ''' <summary>
    ''' Either 0 (scroll up) or 2 (scroll down), chosen once on Load.
    ''' </summary>
    Private direccion_marquesina As Integer
    Private circulo As System.Windows.Forms.PictureBox
    Private circulo2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Pixels the marquee images move per tick.
    ''' </summary>
    Const desp = 1
    ''' <summary>
    ''' Licence type codes compared against Utilidades1.ObtenerTipoLic on Load.
    ''' </summary>
    Const ANUAL As Integer = 1, SEMESTRAL As Integer = 2, Trimestral As Integer = 3, DOS_AÑOS As Integer = 4, KILOMETROS As Integer = 5


    Private f2 As CopiaSeguridad

    Public Sub New(ByVal con As OleDbConnection, ByVal _disco_num As String, ByVal _proc As String)

        nodoSession = i_disco_num

        contimerfinsplash = 0
        i_disco_num = _disco_num
        i_proc = _proc


        ' Llamada necesaria al diseñador.
        InitializeComponent()


        oConn = con


        ' nombre exe del forms
        colorear = New Utilidades.Colorear(oConn, i_disco_num, i_proc, Reflection.Assembly.GetExecutingAssembly().GetName().Name & "|" & Me.Name)
        colorear.ColorearFormulario(Me)

        Titulo_Segun_Idioma()

    End Sub


    ''' <summary>
    ''' Sets no connection, colouring or translation; only sólo_abre and the counter are prepared.
    ''' </summary>
    Public Sub New(ByVal _soloAbre As Boolean)

        nodoSession = i_disco_num

        contimerfinsplash = 0

        sólo_abre = _soloAbre

        ' Llamada necesaria al diseñador.
        InitializeComponent()



    End Sub

    ''' <summary>
    ''' Reads opcion_idioma from the first usuarios row. With no row or a null value, "Software " is
    ''' kept and the form is not translated; any other value triggers TraducirFormulario.
    ''' </summary>
    Private Sub Titulo_Segun_Idioma()
        'obtener en el idioma en el que el usuario desea ver la aplicación
        Dim cx As New Utilidades.ConexionBD(oConn)
        txtTraducido = "Software "
        Dim dtr As System.Data.DataTableReader
        dtr = cx.ConsultaBD_DataTableReader("select opcion_idioma from usuarios")
        If dtr.Read = True Then
            txtTraducido = IIf(IsDBNull(dtr("opcion_idioma")) = True, "Software ", dtr("opcion_idioma"))
        End If
        ' siempre que el idido sea diferente de Español se traduce el formulario
        If txtTraducido <> "Software " Then
            traductor = New Utilidades.Idiomas
            traductor.TraducirFormulario(oConn, Me)
        End If
    End Sub

    Private Sub frm_Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rnd() is in [0,1), so CInt rounds it to 0 or 1: the marquee moves up (0) or down (2).
        direccion_marquesina = CInt(Rnd()) * 2
        If sólo_abre = False Then
            cxBD = New Utilidades.ConexionBD(oConn)
            Comprobar_Actualizaciones_Realizadas()

            lbl_TipoPrograma.Text = "Software "
            Dim caradadlic As New Utilidades.Utilidades1(cxBD, i_disco_num, i_proc, "Software ", DatabaseHelper.AppDirectory)
            Dim LICENCIA As Integer = caradadlic.ObtenerTipoLic
            ' Periodic licences only reveal the bar and its day labels. KILOMETROS sets the bar to
            ' 90 minus the days left, clamped at zero days, so an expiry 30 days away gives 60 and
            ' a past expiry gives 90.
            Select Case LICENCIA
                Case ANUAL, SEMESTRAL, Trimestral, DOS_AÑOS
                    pgCaducidad.Visible = True
                    Expiry1DayLabel.Visible = True
                    Expiry30DaysLabel.Visible = True
                    Expiry60DaysLabel.Visible = True
                    Expiry90DaysLabel.Visible = True
                Case KILOMETROS
                    Dim fechaCaducidad As Date = caradadlic.ObtenerFechaCaducidad
                    Dim dias As Integer = DateDiff(DateInterval.Day, Date.Now, fechaCaducidad)
                    If dias < 0 Then dias = 0
                    pgCaducidad.Value = 90 - dias
            End Select
            Parametrizacion()
        End If



        If sólo_abre = True Then
            Dim colorfon As System.Drawing.Color = Panel2.BackColor

            ' The selector is the literal "Software ", which equals neither case, so colorfon
            ' keeps Panel2's current colour.
            Select Case "Software "
                Case "SOFTWARE CARNICERIA"
                    colorfon = Color.FromArgb(216, 230, 238)
                Case "Software H" & ChrW(233) & "TICA"
                    colorfon = Color.FromArgb(216, 230, 238)
            End Select
            Panel2.BackColor = colorfon
            Panel1.BackColor = colorfon

            Label4.ForeColor = Color.Black
            Label5.ForeColor = Color.Black
            Label6.ForeColor = Color.Black
            Label7.ForeColor = Color.Black


            frImagenesMarquesina.Visible = True
            Parametrizacion()
        End If

        Me.Cursor = Cursors.AppStarting

    End Sub


    Private Sub tmr_Splash_Tick(sender As Object, e As EventArgs) Handles tmr_Splash.Tick
        contimerfinsplash = contimerfinsplash + 1
        ' The form closes on the 201st tick, returning OK to a caller using ShowDialog.
        If contimerfinsplash > 200 Then
            tmr_Splash.Enabled = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Looks up rows for disco_num concatenated with i_proc. If none exist, it inserts one row with
    ''' the operator-based id, the primary screen's working-area width and height, the computer name
    ''' stripped of quotes, the current time and 0. Otherwise contador takes the highest numero.
    ''' </summary>
    Private Sub Comprobar_Actualizaciones_Realizadas()
        ' solo se debe comprobar que se hacen actualizaciones una vez al instalar

        Dim DrLeer_bd As System.Data.DataTableReader
        DrLeer_bd = cxBD.ConsultaBD_DataTableReader("select numero from actualizaciones where disco_num=" & i_disco_num & i_proc & " order by numero desc")
        Dim contador As Integer = 0
        If DrLeer_bd.Read = False Then
            Dim cadena(15) As String
            cadena(0) = "Insert into actualizaciones values ('"
            cadena(1) = i_disco_num
            cadena(2) = i_proc
            cadena(3) = "','"
            cadena(4) = Crear_mac_id()
            cadena(5) = "','"
            cadena(6) = Screen.PrimaryScreen.WorkingArea.Width
            cadena(7) = "','"
            cadena(8) = Screen.PrimaryScreen.WorkingArea.Height
            cadena(9) = "','"
            cadena(10) = My.Computer.Name.Replace("'", "")
            cadena(11) = "','"
            cadena(12) = Date.Now
            cadena(13) = "',"
            cadena(14) = contador
            cadena(15) = ")"
            Dim consulta As String = String.Concat(cadena)

            cxBD.GrabacionBD(consulta)
        Else
            contador = DrLeer_bd.Item("numero")
        End If
    End Sub


    ''' <summary>
    ''' Returns the first user's operador_id plus one as text, so 7 gives "8" and a null value or
    ''' missing row gives "1".
    ''' </summary>
    Private Function Crear_mac_id() As String
        Dim idOperador As String = "0"
        Dim dr As DataTableReader = cxBD.ConsultaBD_DataTableReader("select operador_id from usuarios")
        If dr.Read Then
            idOperador = IIf(IsDBNull(dr.Item("operador_id")), "0", dr.Item("operador_id"))
        End If
        dr.Dispose()
        Return CStr(idOperador + 1)

    End Function

    ''' <summary>
    ''' The two boxes move together, one pixel per tick. Going up, when the leading box's Top
    ''' reaches minus the frame height, the boxes swap roles and the new trailer is parked just
    ''' below the frame. Going down, when Top reaches the frame height, the new trailer is parked
    ''' above, at minus its height minus 10.
    ''' </summary>
    Private Sub tmrMovImagenes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMovImagenes.Tick
        Select Case direccion_marquesina
            Case 0
                circulo.Top -= desp
                circulo2.Top -= desp

                If (circulo.Top > -frImagenesMarquesina.Height) = False Then
                    Dim circuloConsv As PictureBox
                    circuloConsv = circulo
                    circulo = circulo2
                    circulo2 = circuloConsv
                    circulo2.Location = New Point(10, circulo2.Height + 10)
                End If
            Case 2
                circulo.Top += desp
                circulo2.Top += desp

                If (circulo.Top < frImagenesMarquesina.Height) = False Then
                    Dim circuloConsv As PictureBox
                    circuloConsv = circulo
                    circulo = circulo2
                    circulo2 = circuloConsv
                    circulo2.Location = New Point(10, -circulo2.Height - 10)
                End If
        End Select
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Forces each listed label's background to transparent on every paint. This is late-bound
    ''' through sender.
    ''' </summary>
    Private Sub Etiquetas_Paint(sender As Object, e As PaintEventArgs) Handles Expiry1DayLabel.Paint, Label2.Paint, lbl_TipoPrograma.Paint, Expiry90DaysLabel.Paint, Expiry30DaysLabel.Paint, Expiry60DaysLabel.Paint, Label7.Paint
        sender.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Both modes start the close countdown here, but only sólo_abre starts the marquee.
    ''' </summary>
    Private Sub frm_Splash_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        tmr_Splash.Enabled = True
        If sólo_abre = True Then
            tmrMovImagenes.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' picSplash1 starts as the leading image and picSplash2 as the trailing one.
    ''' </summary>
    Private Sub Parametrizacion()
        ' Las dos imágenes que mueve la marquesina (tmrMovImagenes).
        circulo = picSplash1
        circulo2 = picSplash2
    End Sub

    ''' <summary>
    ''' Lets a caller close the splash before the timer does; DialogResult is not set on this path.
    ''' </summary>
    Public Sub cerrar()
        Me.Close()
    End Sub
End Class
End Namespace

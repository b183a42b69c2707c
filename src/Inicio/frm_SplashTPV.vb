' Splash window for the TPV application that closes itself with an OK result once its timer count
' passes a limit. The full constructor keeps the connection, disk number and process, colours the
' form through Colorear and shows the version text. On load it creates a ConexionBD, translates
' the form and colours Panel1 from that connection. The Boolean constructor does none of this, so
' load applies fixed bar and label colours instead. The timer starts only when the form is shown.
Imports Inicio.CopiaSeguridad
Imports System.Data.OleDb
Imports Utilidades

Namespace Inicio
Public Class frm_SplashTPV
    Private cn As OleDbConnection
    Private cl As Colorear
    Private vi As New VariablesIniciales

    Private disco_num As String
    Private proc As String
    Private disco_num_tmp As String
    Private sql As String
    Private _soloAbre As Boolean
    Private idi As Idiomas


    Sub New(ByVal con As OleDbConnection, ByVal _disco_num As String, ByVal _proc As String)
        disco_num_tmp = disco_num
        counter = 0
        disco_num = _disco_num
        proc = _proc
        InitializeComponent()
        cn = con
        ' Colorear receives an identifier made of the assembly name, a dot and this form's Name.
        cl = New Colorear(cn, disco_num, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName.Name & "." & Me.Name)
        cl.ColorearFormulario(Me)
        configurar_Splash()
    End Sub
    Sub New(ByVal _soloAbre As Boolean)
        disco_num_tmp = disco_num
        counter = 0
        Me._soloAbre = _soloAbre
        InitializeComponent()
    End Sub

    Dim cn_bd As ConexionBD

    Const tmr_splash_interval = 1
    Dim copia_Seguridad As CopiaSeguridad
    Dim counter As Integer
    Private Sub frm_SplashTPV_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Database work runs only on the full path, because only the full constructor sets cn.
        If _soloAbre = False Then
            cn_bd = New ConexionBD(cn)
            cargar_Tablas()
            colorear_SplashTPV()

        End If
        Cursor = Cursors.AppStarting
        Label1.Text = "TPV"
        Label5.Text = Label1.Text
        If _soloAbre Then
            Dim colorBarra As Color = SeparacionH1.BackColor
            ' The selector is a constant, so the first branch always matches and both bars get
            ' (223, 177, 169).
            Select Case "Estetica"
                Case "Estetica", "Carniceria"
                    colorBarra = Drawing.Color.FromArgb(223, 177, 169)
                Case "AutoEscuela", "Taller", "Peluqueria"
                    colorBarra = Drawing.Color.FromArgb(229, 190, 157)
                Case "Gimnasio"
                    colorBarra = Drawing.Color.FromArgb(231, 183, 183)
                Case "Niños", "Fruteria"
                    colorBarra = Drawing.Color.FromArgb(230, 196, 159)
                Case "Floristeria", "General"
                    colorBarra = Drawing.Color.FromArgb(236, 236, 236)
                    Label1.ForeColor = Drawing.Color.Black
            End Select
            SeparacionH1.BackColor = colorBarra
            SeparacionH2.BackColor = colorBarra
            Label4.ForeColor = Drawing.Color.Black
            Label5.ForeColor = Drawing.Color.Black
            Label6.ForeColor = Drawing.Color.Black
            Label7.ForeColor = Drawing.Color.Black
        End If

    End Sub
    Private Sub configurar_Splash()
        Label8.Text = "Versión " & AccessDatabase.DatabaseHelper.VersionText
    End Sub

    Private Sub cargar_Tablas()
        ' Textos del formulario en el idioma del usuario, desde las tablas de traducción.
        idi = New Idiomas
        idi.TraducirFormulario(cn, Me)
    End Sub

    Private Sub colorear_SplashTPV()
        Panel1.BackColor = cl.ObtenerColor_Barras
    End Sub
    ''' <summary>
    ''' Each tick adds tmr_splash_interval (1), so the form closes on the tick where counter reaches
    ''' 25001.
    ''' </summary>
    Private Sub tmr_Splash_Tick(sender As Object, e As EventArgs) Handles tmr_Splash.Tick
        counter = counter + tmr_splash_interval
        If counter > 25000 Then
            tmr_Splash.Enabled = False
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' With tipo_negocio 2 this returns "3", and with no row it returns "1". It relies on cn_bd,
    ''' which exists only on the full path.
    ''' </summary>
    Private Function comprobarServicios() As String
        Dim isservicios As String = "0"
        Dim dr As DataTableReader = cn_bd.ConsultaBD_DataTableReader("SELECT tipo_negocio  FROM entidad where id_empresa = 1")
        If dr.Read() = True Then
            isservicios = dr.Item("tipo_negocio")
        End If
        dr.Dispose()
        Return CDbl(isservicios) + 1
    End Function

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub frm_SplashTPV_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tmr_Splash.Enabled = True
    End Sub

    Private Sub Label_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Label3.Paint, Label2.Paint, Label8.Paint
        ' Sender is late-bound here, so this handler only works for controls that have a
        ' BackColor.
        sender.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Lets the caller close the splash before the timer limit.
    ''' </summary>
    Public Sub cerrar()
        Me.Close()
    End Sub
End Class
End Namespace

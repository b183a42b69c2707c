' Splash form that shows the program and clinic names and closes itself with an OK dialog result
' after a set number of timer ticks. The connection constructor colours the form and fills the
' clinic label. Load then builds the database helper, translates the form when the user's language
' is not the default, and paints the top panel. The boolean constructor skips all database work,
' and Load gives the separators and labels a fixed look instead.
Imports System.Data.OleDb

Namespace Inicio
Public Class frm_SplashPELLARIX

    Private conDialogo As OleDbConnection

    Dim cColores As Utilidades.Colorear
    Dim VariablesIniciales As New Utilidades.VariablesIniciales
    Dim disco_num As String
    Dim qProc As String
    Dim qDisco_Serie As String = disco_num
    Dim idioma As String
    Dim soloAbre As Boolean
    ''' <summary>
    ''' Counts timer ticks since the form was shown.
    ''' </summary>
    Dim tick_contar As Integer = 0

    Dim miConexBD As Utilidades.ConexionBD

    Const PASOS As Integer = 1
    Dim copia As CopiaSeguridad
    Dim traductor As Utilidades.Idiomas

    Public Sub New(ByVal con As OleDbConnection, ByVal _disco_num As String, ByVal _proc As String)

        ' disco_num and qProc are stored first because the Colorear built below receives both.
        disco_num = _disco_num
        qProc = _proc

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        '1º Conexion
        conDialogo = con

        '2º colorear
        cColores = New Utilidades.Colorear(conDialogo, disco_num, qProc, Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.Name)
        cColores.ColorearFormulario(Me)

        '3º Agregamos los componentes de la pantalla.
        componentes_formulario()
    End Sub

    ''' <summary>
    ''' Only this constructor sets soloAbre; it sets no connection, so Load runs its connection and
    ''' colour steps only for the other.
    ''' </summary>
    Public Sub New(ByVal _soloAbre As Boolean)

        soloAbre = _soloAbre

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub frm_SplashPELLARIX_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The helper and cColores used on this path exist only after the connection constructor;
        ' ModificarCogfiguracion reads the bar colour from cColores.
        If soloAbre = False Then
            miConexBD = New Utilidades.ConexionBD(conDialogo)
            leerIdioma()
            ModificarCogfiguracion()

        End If

        Me.Cursor = Cursors.AppStarting
        Label1.Text = AccessDatabase.DatabaseHelper.GetProgramName()
        Label5.Text = Label1.Text


        If soloAbre Then

            Dim colorSeparacion As Color = SeparacionH1.BackColor

            ' The selector is the literal "White", so the Gold, Purple, White case sets RGB
            ' 107,107,107 for both separators.
            Select Case "White"
                Case "Black", "Dark slate gray"
                    colorSeparacion = Color.FromArgb(73, 73, 73)
                Case "Blue", "Slate Gray", "LightSlateGray"
                    colorSeparacion = Color.FromArgb(2, 2, 106)
                Case "Turquoise"
                    colorSeparacion = Color.FromArgb(57, 141, 126)
                Case "DeepPink", "Maroon"
                    colorSeparacion = Color.FromArgb(197, 24, 24)
                Case "Gold", "Purple", "White"
                    colorSeparacion = Color.FromArgb(107, 107, 107)
                Case "Dark Green"
                    colorSeparacion = Color.FromArgb(1, 37, 4)
            End Select

            SeparacionH1.BackColor = colorSeparacion
            SeparacionH2.BackColor = colorSeparacion

            Label4.ForeColor = Color.Black
            Label5.ForeColor = Color.Black
            Label6.ForeColor = Color.Black
            Label7.ForeColor = Color.Black

        End If
    End Sub
    Private Sub componentes_formulario()
        Label8.Text = AccessDatabase.DatabaseHelper.GetClinicName()
    End Sub

    Private Sub leerIdioma()
        idioma = "Software "
        Dim dtr As Data.DataTableReader = miConexBD.ConsultaBD_DataTableReader("select opcion_idioma from usuarios")
        ' Only the first row of usuarios is read. No row or a null opcion_idioma keeps the
        ' default, and any other value causes translation below.
        If dtr.Read Then idioma = IIf(IsDBNull(dtr("opcion_idioma")), "Software ", dtr("opcion_idioma"))
        dtr.Close()
        If idioma <> "Software " Then
            traductor = New Utilidades.Idiomas
            traductor.TraducirFormulario(conDialogo, Me)
        End If
    End Sub

    Private Sub ModificarCogfiguracion()
        Panel1.BackColor = cColores.ObtenerColor_Barras()
    End Sub


    Private Sub tmr_Splash_Tick(sender As Object, e As EventArgs) Handles tmr_Splash.Tick
        Me.tick_contar = Me.tick_contar + 1
        ' Closes on the 51st tick. Setting DialogResult before Close makes ShowDialog return OK.
        If tick_contar > 50 Then

            Me.tmr_Splash.Enabled = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub
    Private Function _numeroPasos() As String
        Dim vPasos As String = "0"
        ' Takes Avisos from the first row of Datos, or "0" if there is none, and adds 15. Avisos 5
        ' gives "20", and no row gives "15". A non-numeric Avisos makes CDbl throw.
        Dim l As Data.DataTableReader = miConexBD.ConsultaBD_DataTableReader("Select * From Datos")
        If l.Read Then vPasos = l.Item("Avisos")
        l.Dispose()
        Return CStr(CDbl(vPasos) + 15)
    End Function

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub frm_SplashPELLARIX_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Starting the timer here, not in Load, keeps the count from running before the form is
        ' visible.
        Me.tmr_Splash.Enabled = True
    End Sub

    Private Sub Label2_Paint(sender As Object, e As PaintEventArgs) Handles Label2.Paint, Label3.Paint, Label8.Paint
        ' sender is late-bound, so this one handler sets a transparent background on Label2,
        ' Label3 or Label8 whenever one of them paints.
        sender.backcolor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Lets outside code close the splash without setting DialogResult.
    ''' </summary>
    Public Sub cerrar()
        Me.Close()
    End Sub


End Class
End Namespace

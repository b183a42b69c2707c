' A dialog that sets up the program's database connection. The constructor keeps the connection
' and the disk and processor strings, then colors the form and rescales its controls with them. On
' load it wraps the same connection in a ConexionBD helper and shows the application folder. The
' create button closes with OK only when crearCodex succeeds, and the exit button closes with
' Cancel.
Imports System.Data.OleDb
Imports System.IO

Namespace Inicio
Public Class frmConexionBDTPV

    Dim conexion As OleDb.OleDbConnection
    Dim [redim] As Utilidades.Redimensionar
    Dim colorear As Utilidades.Colorear
    Dim variables As New Utilidades.VariablesIniciales
    Dim discoDuro As String
    Dim procesador As String
    Dim anchoPrevio As Double
    Dim altoPrevio As Double
    Dim objConex_Red As Utilidades.ConexionBD
    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal procesador As String)

        discoDuro = disco
        Me.procesador = procesador
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.conexion = conexion
        ''Redimensiona los controles en base a la pantalla
        [redim] = New Utilidades.Redimensionar(Me.conexion, Me.discoDuro, Me.procesador)

        ' The module name joins the assembly name, ".vb" and the form name with no separator, so
        ' an assembly "Tpv" gives "Tpv.vbfrmConexionBDTPV".
        colorear = New Utilidades.Colorear(conn:=Me.conexion, disco:=Me.discoDuro, procesador:=Me.procesador, nombreModulo:=Reflection.Assembly.GetExecutingAssembly.GetName().Name & ".vb" & Me.Name)
        colorear.ColorearFormulario(Me)
        [redim].ObtenerDimensiones(anchoPrevio, altoPrevio)
        [redim].CambiarTamaño(Me, Me.Width, Me.Height, anchoPrevio, altoPrevio, True)
        ' After the resize, these fields hold the form's current size as the baseline.
        Me.anchoPrevio = Me.Width
        Me.altoPrevio = Me.Height

    End Sub

    Private Sub frmConexionBDTPV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objConex_Red = New Utilidades.ConexionBD(conexion)


        ' The drive root is stripped, so "C:\Apps\Tpv\" shows as "Apps\Tpv\".
        Me.lblCarpeta.Text = System.AppDomain.CurrentDomain.BaseDirectory.Replace(IO.Directory.GetDirectoryRoot(System.AppDomain.CurrentDomain.BaseDirectory), "")
        ' A base path longer than 33 characters is shown in full instead, with its drive root.
        If System.AppDomain.CurrentDomain.BaseDirectory.Length > 33 Then Me.lblCarpeta.Text = System.AppDomain.CurrentDomain.BaseDirectory

        lblNota2.Text = lblNota2.Text.Replace("BASE DE DATOS ACTUAL", "BASE DE DATOS ACTIVA")

        RajarAyuda()
        If System.Reflection.Assembly.GetExecutingAssembly.GetName.Name.Contains("Mantenimiento") Then
            BotonAyuda_red.WebAyuda = "http://ayuda.example/p/mantenimiento.html"
        End If
    End Sub

    Private Sub RajarAyuda()


    End Sub
    Private Sub cmdCrearConexion_Click(sender As Object, e As EventArgs) Handles cmdCrearConexion.Click
        ' If crearCodex returns False, the dialog stays open.
        If Utilidades.ConexionBD.crearCodex(Me.conexion) Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub fr_menu_Paint(sender As Object, e As PaintEventArgs) Handles fr_menu.Paint

    End Sub

    Private Sub lblNota2_Paint(sender As Object, e As PaintEventArgs) Handles lblNota2.Paint, lblDetalles.Paint, lblCarpeta.Paint, Label2.Paint, Label1.Paint
        ' sender is typed Object, so this assignment is late-bound. It runs on every paint of the
        ' five listed labels.
        sender.BackColor = Color.Transparent
    End Sub

  
End Class
End Namespace

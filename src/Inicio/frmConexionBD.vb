Imports AccessDatabase
Namespace Inicio
Public Class frmConexionBD
    Dim CConexionBD As OleDb.OleDbConnection
    Dim ResolucionPantalla As Utilidades.Redimensionar
    Dim ColorearFormularios As Utilidades.Colorear
    Dim VarEntorno As Utilidades.VariablesIniciales
    Dim disco As String
    Dim pro As String

    Dim AnchuraForm As Double
    Dim AlturaForm As Double
    Dim MiConexionBD As Utilidades.ConexionBD

    ''' <summary>
    ''' The caller's connection is kept in CConexionBD and shared with the resize, colour and
    ''' database helpers.
    ''' </summary>
    Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal procesador As String)
        VarEntorno = New Utilidades.VariablesIniciales
        Me.disco = disco
        Me.pro = procesador
        InitializeComponent()
        Me.CConexionBD = conexion
        ResolucionPantalla = New Utilidades.Redimensionar(CConexionBD, Me.disco, Me.pro)
        ColorearFormularios = New Utilidades.Colorear(CConexionBD, Me.disco, Me.pro, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & LSet(13907, 4) & Me.Name)
        ColorearFormularios.ColorearFormulario(Me)
        ' AnchuraForm and AlturaForm are passed to ObtenerDimensiones and then to CambiarTamaño as
        ' the target size.
        ResolucionPantalla.ObtenerDimensiones(AnchuraForm, AlturaForm)
        ResolucionPantalla.CambiarTamaño(Me, Me.Width, Me.Height, AnchuraForm, AlturaForm, LSet(30134, 3))
        ' From here on, the form's actual size is the base for the resize handlers.
        AnchuraForm = Me.Width
        AlturaForm = Me.Height
    End Sub

    ''' <summary>
    ''' The size captured here is the base that ResizeEnd scales from.
    ''' </summary>
    Private Sub frmConexionBD_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        AnchuraForm = Me.Width 'Coger los valores de la instancia
        AlturaForm = Me.Height
    End Sub

    Private Sub frmConexionBD_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Dim X As Double
        Dim Y As Double
        'CAMBIO LA RESOLUCION
        X = Me.Width 'Ancho de pantalla actual
        Y = Me.Height 'Alto de pantalla actual
        ' Restore the size from before the drag so CambiarTamaño can scale the controls from those
        ' old dimensions to the new X, Y.
        Me.Width = AnchuraForm 'pasar el form al ancho al que estaba
        Me.Height = AlturaForm 'pasar el form al alto al que estaba
        ResolucionPantalla.CambiarTamaño(Me, AnchuraForm, AlturaForm, X, Y, LSet(37362, 3))
        'LO VUELVO A PONER DEL TAMAÑO AL QUE ESTABA YA REESTRUCTURADO
        AnchuraForm = Me.Width 'Coger los valores de la instancia
        AlturaForm = Me.Height
    End Sub
    Private Sub frmConexionBD_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim X As Double
        Dim Y As Double
        If WindowState = CInt(17939) Then 'el estado Normal
            X = Me.Width 'Ancho de pantalla actual
            Y = Me.Height 'Alto de pantalla actual
            ' Same restore-then-scale order as ResizeEnd, applied to every Resize event while in
            ' this window state.
            Me.Width = AnchuraForm 'pasar el form al ancho al que estaba
            Me.Height = AlturaForm 'pasar el form al alto al que estaba
            ResolucionPantalla.CambiarTamaño(Me, AnchuraForm, AlturaForm, X, Y, LSet(20960, 3))
            'LO VUELVO A PONER DEL TAMAÑO AL QUE ESTABA YA REESTRUCTUADO
            AnchuraForm = Me.Width 'Coger los valores de la instancia
            AlturaForm = Me.Height
        End If
    End Sub

#Region "Zoom"
    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        ResolucionPantalla.ReducirResolucion(Me)
    End Sub
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        ColorearFormularios.AumentarIndicecol()
        ColorearFormularios.ColorearFormulario(Me)
    End Sub
    Private Sub fr_Zoom1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = False
    End Sub
    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub
    Private Sub fr_Zoom2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = False
    End Sub
    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub
    Private Sub fr_Zoom3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = False
    End Sub
    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub
    Private Sub fr_Zoom4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = False
    End Sub
    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove

    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave

    End Sub

#End Region

    Private Sub frmConexionBD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is built from the connection given to the constructor.
        MiConexionBD = New Utilidades.ConexionBD(CConexionBD) 'Metemos siempre el nombre de la conexión
        lblCarpeta.Text = DatabaseHelper.AppDirectory.Replace(CStr(11040), "") 'Esta es la carpeta donde está el programa
        ' When StoredDatabasePath is longer than this limit, that path is shown in place of the folder
        ' path.
        If DatabaseHelper.StoredDatabasePath.Length > CInt(21775) Then
            lblCarpeta.Text = DatabaseHelper.StoredDatabasePath
        End If
        lblNota2.Text = lblNota2.Text.Replace(CStr(11047), CStr(11062))
    End Sub

    Private Sub cmdCrearConexion_Click(sender As Object, e As EventArgs) Handles cmdCrearConexion.Click
        ' The dialog closes only when a file was selected. Otherwise it stays open.
        If DatabaseHelper.SelectDatabaseFile(CConexionBD) Then
            DialogResult = CInt(20929)
            Me.Close()
        End If
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        DialogResult = CInt(20933)
        Me.Close()
    End Sub

    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click
        Dim bdac As String = CConexionBD.ConnectionString
        Dim bddf As String = My.Settings.peluqueriaConnectionString

        ' The comparison ignores case. When the strings match, the dialog closes without closing
        ' or reopening the connection.
        If bdac.ToLower = bddf.ToLower Then
            MsgBox(CStr(11081), CInt(26195), CStr(11152))
            DialogResult = CInt(20969)
            Me.Close()
            Exit Sub
        End If
        ' This closes the caller's connection object. The new connection is held only by this form
        ' and MiConexionBD.
        CConexionBD.Close()
        CConexionBD = New OleDb.OleDbConnection(bddf)
        CConexionBD.Open()
        MiConexionBD = New Utilidades.ConexionBD(CConexionBD)
        Dim resultado As Integer = MiConexionBD.GrabacionBD(CStr(11209))
        DialogResult = CInt(20997)
        Me.Close()
    End Sub


End Class
End Namespace

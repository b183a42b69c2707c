Imports Utilidades
Imports System.Data.OleDb
Imports Configuracion
Imports System.IO
Imports PanelTactil


Namespace Inicio
''' <summary>
''' Login form: it lists employees as touch buttons, preselects the director, and compares the typed
''' password against the one cached in txtPW.Tag for whoever was chosen last. On success it records
''' the user through ConBD.Update_BD_Local and closes with DialogResult.Yes.
''' </summary>
Public Class frm_Contraseña

    ''' <summary>
    ''' The connection passed in by the caller. It is shared with Redimensionar, Colorear, every
    ''' ConexionBD built here and frm_CambioPWDireccion, so this form never opens or closes it.
    ''' </summary>
    Private cn As OleDbConnection
    Private _Redimensionar As Redimensionar
    Private disco As String
    Private procesador As String
    ''' <summary>
    ''' ancho and alto hold the form size before the latest resize, so the resize handlers can give
    ''' CambiarTamaño both the old and the new size.
    ''' </summary>
    Private alto As Double
    Private ancho As Double
    Private version_bd_instalada As String
    Private colores As Colorear
    Private idiomas_formulario As Idiomas
    ''' <summary>
    ''' Created only in Load, so CrearTitulo, CrearBotones, btnDirector_Click and cmd_Aceptar_Click
    ''' must not run before Load.
    ''' </summary>
    Dim ConBD As ConexionBD
    Friend WithEvents botonAux As ObjetoPanel
    Friend WithEvents objPanel_Empleado As ObjetoPanel

    Dim variable As New VariablesIniciales
    ''' <summary>
    ''' Starts at 1 and goes up by one after each wrong password while it is below 5.
    ''' </summary>
    Private intentos As Integer = 1
    Private ColorMarco As Color
    ''' <summary>
    ''' Set only by Label1_Click and never cleared, so once set it stays on for the life of the
    ''' form.
    ''' </summary>
    Dim accesoMaestro As Boolean = False

    ''' <summary>
    ''' disco and procesador are stored before InitializeComponent, while the helpers that restyle
    ''' controls are created after it. The Resize handler's null check covers the events that fire
    ''' in between.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal _disco_num As String, ByVal _proc As String)
        disco = _disco_num
        procesador = _proc
        InitializeComponent()
        cn = conexion
        _Redimensionar = New Redimensionar(cn, disco, procesador)
        ' The Colorear key is the assembly name joined to the form name, so each form gets its own
        ' colour settings.
        colores = New Colorear(cn, disco, procesador, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "" & Me.Name)
        colores.ColorearFormulario(Me)
        ' After ObtenerDimensiones, ancho and alto are passed to CambiarTamaño as the target size.
        ' The form's real size is then stored back so the later resize handlers start from it.
        _Redimensionar.ObtenerDimensiones(ancho, alto)
        _Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto, True)
        ancho = Me.Width
        alto = Me.Height
        Inicializar_controles()

    End Sub

    ''' <summary>
    ''' Reads the first row only. A DBNull or missing value leaves the version empty, and then the
    ''' form is not translated.
    ''' </summary>
    Private Sub Inicializar_controles()
        Dim bdLocal As ConexionBD = New ConexionBD(cn)
        version_bd_instalada = ""
        Dim lector = bdLocal.ConsultaBD_DataTableReader("")
        If lector.Read Then
            ' IIf evaluates both branches, so the column is read even when it is DBNull.
            version_bd_instalada = IIf(IsDBNull(lector("")), "", lector(""))
        End If
        If version_bd_instalada <> "" Then
            idiomas_formulario = New Idiomas
            idiomas_formulario.TraducirFormulario(cn, Me)
        End If
    End Sub


    Private Sub Frm_Contraseña_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub
    ''' <summary>
    ''' Captures the size before the user drags, for use in ResizeEnd.
    ''' </summary>
    Private Sub Frm_Contraseña_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        ancho = Me.Width
        alto = Me.Height
    End Sub
    ''' <summary>
    ''' The form is put back to its old size and then scaled by CambiarTamaño, so the change goes
    ''' through the helper. Example: old 800x600 dragged to 1000x750 gives CambiarTamaño(Me, 800,
    ''' 600, 1000, 750).
    ''' </summary>
    Private Sub Frm_Contraseña_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Dim ancho_procesadoR As Double
        Dim alto_procesadoR As Double
        ancho_procesadoR = Me.Width
        alto_procesadoR = Me.Height
        Me.Width = ancho
        Me.Height = alto
        _Redimensionar.CambiarTamaño(Me, ancho, alto, ancho_procesadoR, alto_procesadoR, True)
        ancho = Me.Width
        alto = Me.Height
    End Sub
    ''' <summary>
    ''' Same scaling as ResizeEnd, but only in the Normal state, so maximising and minimising do not
    ''' rescale controls.
    ''' </summary>
    Private Sub Frm_Contraseña_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Resize is raised while InitializeComponent sizes the form, before _Redimensionar exists.
        If Me.WindowState = FormWindowState.Normal AndAlso _Redimensionar IsNot Nothing Then
            Dim ancho_procesadoR As Double
            Dim alto_procesadoR As Double
            ancho_procesadoR = Me.Width
            alto_procesadoR = Me.Height
            Me.Width = ancho
            Me.Height = alto
            _Redimensionar.CambiarTamaño(Me, ancho, alto, ancho_procesadoR, alto_procesadoR, True)
            ancho = Me.Width
            alto = Me.Height
        End If
    End Sub

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        _Redimensionar.ReducirResolucion(Me)
    End Sub

    ''' <summary>
    ''' Moves to the next colour index and repaints the whole form with it.
    ''' </summary>
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        colores.AumentarIndicecol()
        colores.ColorearFormulario(Me)
    End Sub
    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove

    End Sub
    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave

    End Sub
    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove

    End Sub
    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave

    End Sub
    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove

    End Sub
    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub
    ''' <summary>
    ''' The info label is shown on hover and hidden again on MouseLeave.
    ''' </summary>
    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub
    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub
    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove

    End Sub
    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave

    End Sub


    ''' <summary>
    ''' ConBD is created first because CrearTitulo and CrearBotones query through it. Calling
    ''' btnDirector_Click directly means the form opens with the director selected and its password
    ''' already cached in txtPW.Tag.
    ''' </summary>
    Private Sub Frm_Contraseña_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConBD = New ConexionBD(cn)
        CrearTitulo()
        CrearBotones()

        txtPW.Focus()

        ColorMarco = colores.ObtenerColor_MarcoBoton
        txtPW.BackColor = colores.ObtenerColor_Foco
        txtPW.Focus()
        btnDirector_Click(btnDirector, New System.EventArgs)
        txtPW.Focus()

    End Sub

    ''' <summary>
    ''' Takes the title from the first row. If there is no row, the designer text stays.
    ''' </summary>
    Private Sub CrearTitulo()
        Dim Data As DataTableReader

        Data = ConBD.ConsultaBD_DataTableReader("")
        If Data.Read Then
            lblTitulo.Text = Data("")

        End If
        ColorMarco = colores.ObtenerColor_MarcoBoton
    End Sub
    Private Function TituloSeccion(ByVal CodSeccion As Integer) As String

        TituloSeccion = "Nombre usuario"

        Dim Data As DataTableReader


        Data = ConBD.ConsultaBD_DataTableReader("" & CodSeccion)
        If Data.Read Then
            lblTitulo.Text = Data("")
        End If
    End Function

    ''' <summary>
    ''' Builds one ObjetoPanel per row and hands them all to panelEmpleados at once, so an empty
    ''' result shows an empty panel.
    ''' </summary>
    Private Sub CrearBotones()
        Dim i As Integer
        Dim ContColores As Integer = 0
        Dim listaObjetos As New List(Of Object)

        Dim rst As DataTableReader
        rst = ConBD.ConsultaBD_DataTableReader("")

        ColorMarco = colores.ObtenerColor_MarcoBoton
        While rst.Read()

            objPanel_Empleado = New ObjetoPanel

            If IsDBNull(rst("")) = False Then
                If rst("").ToString.Length > 0 Then
                    ' The image loads only when the stored path is non-null, non-empty and exists
                    ' under the startup folder; otherwise the button has no picture.
                    If System.IO.File.Exists(Application.StartupPath & "\" & rst("")) Then
                        objPanel_Empleado.ImagenPictureBox = Image.FromFile(Application.StartupPath & "\" & rst(""))
                    End If
                End If
            End If
            If rst("").ToString.Length > 0 Then
                ' The stored integer is read as ARGB and its alpha is forced to 255. Example: 255
                ' is ARGB 0x000000FF with alpha 0, which becomes opaque blue.
                objPanel_Empleado.ColorBoton = Color.FromArgb(255, Color.FromArgb(rst("")))
            Else
                i = ContColores Mod 4
                objPanel_Empleado.ColorBoton = colores.ObtenercolorHijo
            End If
            objPanel_Empleado.AlineacionTextoLabel = ContentAlignment.MiddleCenter
            objPanel_Empleado.ColorLetraLabel = lblTitulo.ForeColor
            objPanel_Empleado.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objPanel_Empleado.FuenteTextoBoton = New Font("Arial Black", 10, FontStyle.Regular)
            objPanel_Empleado.TextoLabel = rst("") & "" & rst("")
            objPanel_Empleado.ColorMarcoBoton = ColorMarco
            objPanel_Empleado.Anchor = AnchorStyles.None

            ' The row's values are snapshotted into the panel's Valor, so a later click needs no
            ' new query. DBNull.ToString gives an empty string, so no field is Nothing.
            Dim objClick As New EmployeeItem(rst("").ToString,
                                             rst("").ToString,
                                             rst("").ToString,
                                             rst("").ToString,
                                             rst("").ToString,
                                             rst("").ToString,
                                             rst("").ToString)
            objPanel_Empleado.Valor = objClick
            ' Every panel is wired to the same handler, which tells them apart through the panel
            ' it receives.
            AddHandler objPanel_Empleado.ClickBoton, AddressOf objPanel_ClickBoton
            listaObjetos.Add(objPanel_Empleado)

            ContColores = ContColores + 1
        End While
        panelEmpleados.MostrarLista(listaObjetos)

    End Sub
    Private Function ColorTDF(ByVal valor) As Color
        Select Case valor
            Case 1
                ColorTDF = Color.Aquamarine
            Case 2
                ColorTDF = Color.Khaki
            Case 3
                ColorTDF = Color.Coral
            Case 4
                ColorTDF = Color.Beige
        End Select

    End Function

    Private Sub cmd_Salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Salir.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub


    ''' <summary>
    ''' The master check runs first and does not depend on the selected user. After that, a user
    ''' must be chosen, and the typed text is compared with the password cached in txtPW.Tag.
    ''' </summary>
    Private Sub cmd_Aceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Aceptar.Click
        'Aceptar

        If accesoMaestro Then
            ' La contraseña de dirección es la guardada en datos.
            If txtPW.Text = AccessDatabase.DatabaseHelper.LeerDato("ContrasenaDirector") Then
                ' Records id 0, the same id btnDirector_Click puts in lblNomEmpleado.Tag, together
                ' with the disco and procesador pair.
                ConBD.Update_BD_Local("", "" & 0 & "", "", True, "" & disco & procesador & "", False, "", "", "", 0)
                Me.DialogResult = DialogResult.Yes
                Me.Close()
                Exit Sub
            End If
        End If
        ' After Load, btnDirector_Click has already set the Tag to 0, so this exit only applies if
        ' Load has not run.
        If lblNomEmpleado.Tag Is Nothing Then
            Exit Sub
        End If
        If txtPW.Tag = txtPW.Text Then
            ' The Tag must parse as a Long: the director's 0 or an employee id. A non-numeric id
            ' makes Long.Parse throw.
            ConBD.Update_BD_Local("", "" & CStr(Long.Parse(lblNomEmpleado.Tag)) & "", "", True, "" & disco & procesador & "", False, "", "", "", 0)
            Me.DialogResult = DialogResult.Yes
            Me.Close()
        Else
            If intentos < 5 Then
                ' Warns and counts the failed attempt; the form stays open for another try.
                MsgBox("", MsgBoxStyle.Exclamation, "")
                intentos = intentos + 1
            Else
                Me.DialogResult = DialogResult.Yes
                Me.Close()
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' valor is the clicked panel itself; the employee data comes from its Valor. Selecting a user
    ''' caches that user's password in txtPW.Tag for cmd_Aceptar_Click.
    ''' </summary>
    Private Sub objPanel_ClickBoton(ByVal sender As Object, valor As Object)

        Dim obj As ObjetoPanel = CType(valor, ObjetoPanel)
        Dim dato As EmployeeItem = obj.Valor

        lblNomEmpleado.Text = dato.FirstName & "" & dato.LastName
        lblNomEmpleado.Tag = dato.Id
        txtPW.Tag = IIf(IsDBNull(dato.Password), "", dato.Password)
        cmdRecordarContraseña.Visible = True
        txtPW.Focus()
        txtPW.BackColor = colores.ObtenerColor_Foco
    End Sub
    ''' <summary>
    ''' A Tag of 0 marks the director. The expected password comes from the first row, and it
    ''' becomes empty when there is no row or the value is DBNull.
    ''' </summary>
    Private Sub btnDirector_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDirector.Click
        lblNomEmpleado.Text = "Nombre usuario"
        lblNomEmpleado.Tag = 0
        cmdRecordarContraseña.Visible = True

        Dim inst As String
        inst = ""

        Dim data As DataTableReader

        data = ConBD.ConsultaBD_DataTableReader(inst)
        If data.Read Then
            txtPW.Tag = IIf(IsDBNull(data("")) = True, "", data(""))
        Else
            txtPW.Tag = ""
        End If
        txtPW.Focus()


    End Sub
    ''' <summary>
    ''' txtPW shows the focus colour while focused and the normal text-box colour otherwise.
    ''' </summary>
    Private Sub txtPW_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPW.GotFocus
        txtPW.BackColor = colores.ObtenerColor_Foco
    End Sub
    Private Sub txtPW_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPW.LostFocus
        txtPW.BackColor = colores.ObtenercolorTextBox
    End Sub

    ''' <summary>
    ''' Shown modelessly with the shared connection and resize helper, so this form stays usable
    ''' while it is open.
    ''' </summary>
    Private Sub cmdRecordarContraseña_Click(sender As Object, e As EventArgs) Handles cmdRecordarContraseña.Click
        Dim form As frm_CambioPWDireccion = New frm_CambioPWDireccion(cn, disco, procesador, _Redimensionar, version_bd_instalada, True)
        form.Show()
    End Sub
    Private Sub txtPW_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPW.KeyPress
        ' Enter runs the same path as the Aceptar button.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            cmd_Aceptar_Click(cmd_Aceptar, New System.EventArgs)
        End If
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        accesoMaestro = True
    End Sub

    Private Sub Frm_Contraseña_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Immutable holder for one employee row. Every field is a string, and the record is stored in
    ''' the panel's Valor.
    ''' </summary>
    Private Class EmployeeItem
        Private dId As String
        Private dFirstName As String
        Private dLastName As String
        Private dImagePath As String
        Private dDepartment As String
        Private dPhone As String
        Private dPassword As String
        Sub New(ByVal _id As String, ByVal _firstName As String, ByVal _lastName As String, ByVal _imagePath As String,
                ByVal _department As String, ByVal _phone As String, ByVal _password As String)
            dId = _id
            dFirstName = _firstName
            dLastName = _lastName
            dImagePath = _imagePath
            dDepartment = _department
            dPhone = _phone
            dPassword = _password
        End Sub
        ReadOnly Property Id As String
            Get
                Return dId
            End Get
        End Property
        ReadOnly Property FirstName As String
            Get
                Return dFirstName
            End Get
        End Property
        ReadOnly Property LastName As String
            Get
                Return dLastName
            End Get
        End Property
        ReadOnly Property ImagePath As String
            Get
                Return dImagePath
            End Get
        End Property
        ReadOnly Property Department As String
            Get
                Return dDepartment
            End Get
        End Property
        ReadOnly Property Phone As String
            Get
                Return dPhone
            End Get
        End Property
        ReadOnly Property Password As String
            Get
                Return dPassword
            End Get
        End Property
    End Class

End Class

End Namespace

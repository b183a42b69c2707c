Imports System.Data.OleDb
Imports System.IO
Imports Utilidades.Utilidades1

Namespace Inicio
Partial Public Class frm_ContraseñaTPV

    ''' <summary>
    ''' Connection supplied by the caller; every ConexionBD created here wraps it, and the helpers
    ''' built in the constructor receive it too.
    ''' </summary>
    Dim conexion As OleDbConnection
    Dim Redimensionar As Utilidades.Redimensionar
    Dim Colorear As Utilidades.Colorear
    Dim Vi As Utilidades.VariablesIniciales = New Utilidades.VariablesIniciales
    Dim DiscoC As String
    Dim Proceso As String
    ''' <summary>
    ''' Width and height fields. The constructor first passes them to ObtenerDimensiones and
    ''' CambiarTamaño, then overwrites them with the form's size after resizing.
    ''' </summary>
    Private alto As Double
    Private ancho As Double
    ''' <summary>
    ''' Language code of the store. TraducirFormulario sets it, and the password change form opened
    ''' from cmdRecordarContraseña_Click receives it.
    ''' </summary>
    Private lngCodTienda As String
    Private idiomas As Utilidades.Idiomas
    ''' <summary>
    ''' Created in the Load handler. Every query method below assumes Load has already run.
    ''' </summary>
    Private cn As Utilidades.ConexionBD

    ''' <summary>
    ''' Stores the disk and process identifiers before InitializeComponent. Coloring, resizing and
    ''' translation all come after InitializeComponent because they act on controls that exist only
    ''' once it has run.
    ''' </summary>
    Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, _disco_num As String, _proc As String)
        DiscoC = _disco_num
        Proceso = _proc
        '-- Llamada necesaria para Windows Forms.
        InitializeComponent()
        Me.conexion = conexion
        Redimensionar = New Utilidades.Redimensionar(Me.conexion, DiscoC, Proceso)
        Colorear = New Utilidades.Colorear(Me.conexion, DiscoC, Proceso, Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.Name)
        Colorear.ColorearFormulario(Me)
        ' After resizing, the fields are reset to the form's real size, so later readers see the
        ' resulting dimensions rather than the ones passed in.
        Redimensionar.ObtenerDimensiones(ancho, alto)
        Redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto, False)
        ancho = Me.Width
        alto = Me.Height
        TraducirFormulario()
    End Sub

    ''' <summary>
    ''' Translates the form only when the store's language differs from the default code read from
    ''' the string table. If tbempresas has no rows, or Idioma is null in its first row, the default
    ''' is kept and no translation happens.
    ''' </summary>
    Private Sub TraducirFormulario()
        ' --Obtener el idioma traducido de la tienda
        Dim cnIdioma As New Utilidades.ConexionBD(conexion)
        lngCodTienda = AccessDatabase.StringTable.ReadPrefixedString(3444)
        Dim drs2 = cnIdioma.ConsultaBD_DataTableReader("select Idioma from tbempresas")
        If drs2.Read() Then lngCodTienda = IIf(IsDBNull(drs2("Idioma")), AccessDatabase.StringTable.ReadPrefixedString(3444), drs2("Idioma"))

        If lngCodTienda <> AccessDatabase.StringTable.ReadPrefixedString(3444) Then
            idiomas = New Utilidades.Idiomas
            idiomas.TraducirFormulario(conexion, Me)
        End If
    End Sub

    Private Sub frm_ContraseñaTPV_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin

    End Sub

    Private Sub frm_ContraseñaTPV_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd

    End Sub

    Private Sub frm_ContraseñaTPV_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

    End Sub

    ''' <summary>
    ''' The order matters. cn must exist before obtenerTitulo, cargarBotonesEmpleados and
    ''' PreseleccionarDirector, because all three query through it. The preselection leaves the
    ''' director's stored password ready for checking before the user picks anyone.
    ''' </summary>
    Private Sub frm_ContraseñaTPV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cn = New Utilidades.ConexionBD(conexion)
        obtenerTitulo()
        cargarBotonesEmpleados()
        PreseleccionarDirector(btnDirector, New System.EventArgs())

        Dim utl As New Utilidades.Utilidades1(cn, DiscoC, Proceso, AccessDatabase.StringTable.ReadPrefixedString(732), System.Windows.Forms.Application.StartupPath)
        Dim lic As Integer = utl.ObtenerTipoLic()

        ' The designer text contains the placeholders "xxxxxx" and "X.XX", which are swapped for
        ' the program name and the status text of the license type.
        lblInfoPrograma.Text = lblInfoPrograma.Text.Replace("xxxxxx", AccessDatabase.DatabaseHelper.GetProgramName())
        lblInfoLicencia.Text = lblInfoLicencia.Text.Replace("X.XX", AccessDatabase.DatabaseHelper.GetStatusText(lic))
        lblTitulo.ForeColor = Colorear.Obtenercolorletra
        lblInfoPrograma.ForeColor = lblTitulo.ForeColor
        lblInfoLicencia.ForeColor = lblTitulo.ForeColor

        Me.BackColor = Colorear.ObtenerColor_Barras
    End Sub

    ''' <summary>
    ''' Shows only the store name from the first row of tbconfiguraciontpv. If the table is empty,
    ''' the label keeps its designer text.
    ''' </summary>
    Private Sub obtenerTitulo()
        Dim drs3 = cn.ConsultaBD_DataTableReader("SELECT tiendanombre, tiendadireccion,tiendacp, tienda_pais FROM tbconfiguraciontpv")
        If drs3.Read() Then lblTitulo.Text = drs3("Tiendanombre")
    End Sub
    ''' <summary>
    ''' Writes the company's razon into lblTitulo as a side effect. It returns the underscore symbol
    ''' assigned to resultado, which nothing reassigns. The company code is concatenated directly
    ''' into the SQL text.
    ''' </summary>
    Private Function ObtenerTituloByTienda(Tienda As Integer) As String
        Dim resultado As String = RecursosVarios.Simbolos.GuionBajo
        Dim drs = cn.ConsultaBD_DataTableReader("SELECT razon  FROM tbempresas where CodigoEmpresa = " & Tienda)
        If drs.Read() Then lblTitulo.Text = drs("Razon")

        Return resultado
    End Function

    Dim colorMarcoBoton As Color

    ''' <summary>
    ''' Builds one touch button per employee who is enabled for TPV entry and not marked as left,
    ''' ordered by first name. Each button carries an EmployeeEntry and routes its ClickBoton event
    ''' to ManejadorEventosLocal.
    ''' </summary>
    Private Sub cargarBotonesEmpleados()
        colorMarcoBoton = Colorear.ObtenerColor_MarcoBoton
        Dim contadorColores As Integer = 0
        Dim lista As New List(Of Object)
        Dim drs = cn.ConsultaBD_DataTableReader("SELECT NuevaTienda, Nombre_Empleado, Apellido2_Empleado, CodigoEmpleado, img_Empleado, Color_Boton, PW_Empleado  FROM tbempleado where (HabilitadoEntrarTPV='0' or HabilitadoEntrarTPV is null) and (Baja_empleado = '0' or Baja_empleado is null) order by Nombre_Empleado")
        While (drs.Read())
            objPanel_Empleado = New PanelTactil.ObjetoPanel
            ' A photo is loaded only when the column is non-null, longer than one character, and
            ' names a file that exists under the startup folder.
            If (IsDBNull(drs("img_Empleado")) = False) Then
                If (drs("img_Empleado").ToString.Length > 1) Then
                    If (File.Exists(Application.StartupPath & RecursosVarios.Simbolos.BarraInvertida & drs("img_Empleado"))) Then
                        objPanel_Empleado.ImagenPictureBox = Image.FromFile(Application.StartupPath & RecursosVarios.Simbolos.BarraInvertida & drs("img_Empleado"))
                    End If
                End If
            End If
            ' A saved color is read as an ARGB integer, and its alpha is forced to 255 so the
            ' button is opaque.
            If (drs("Color_Boton").ToString.Length > 1) Then
                'si tiene color guardado
                objPanel_Empleado.ColorBoton = Color.FromArgb(255, Color.FromArgb(CInt(drs("Color_Boton"))))
            Else
                ' Only rows without a saved color use this index. The counter grows by 3 on every
                ' row, so successive rows get indices 0, 3, 2, 1, 0 (for example, 3 mod 4 = 3 and
                ' 6 mod 4 = 2). This cycles through all four colors.
                Dim indiceColor As Integer = contadorColores Mod 4
                objPanel_Empleado.ColorBoton = asignarColorBoton(indiceColor)

            End If
            objPanel_Empleado.AlineacionTextoLabel = ContentAlignment.MiddleCenter
            objPanel_Empleado.ColorLetraLabel = lblTitulo.ForeColor
            objPanel_Empleado.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage
            objPanel_Empleado.FuenteTextoBoton = New Font("Tahoma", 16, FontStyle.Bold)
            objPanel_Empleado.TextoLabel = drs("Nombre_Empleado") & " " & drs("Apellido2_Empleado")
            objPanel_Empleado.Anchor = AnchorStyles.Bottom
            ' Every column goes through ToString, so null columns become empty strings inside
            ' EmployeeEntry.
            Dim empleado As EmployeeEntry = New EmployeeEntry(drs("CodigoEmpleado").ToString, drs("Nombre_Empleado").ToString, drs("Apellido2_Empleado").ToString, drs("img_Empleado").ToString, drs("Color_Boton").ToString, drs("NuevaTienda").ToString, drs("PW_Empleado").ToString)
            objPanel_Empleado.Valor = empleado
            objPanel_Empleado.ColorMarcoBoton = colorMarcoBoton
            'añadir manejador de eventos
            AddHandler objPanel_Empleado.ClickBoton, AddressOf ManejadorEventosLocal
            lista.Add(objPanel_Empleado)
            contadorColores = contadorColores + 3
        End While
        panelEmpleados.MostrarLista(lista)
    End Sub

    ''' <summary>
    ''' Maps indices 0 to 3 to fixed colors. Any other value leaves the function without a Return,
    ''' so it yields the default Color value.
    ''' </summary>
    Private Function asignarColorBoton(contador As Object) As System.Drawing.Color
        Select Case contador
            Case 0
                Return Color.Aquamarine
            Case 1
                Return Color.Khaki
            Case 2
                Return Color.Coral
            Case 3
                Return Color.Beige
        End Select
    End Function

    Private Sub cmd_Salir_Click(sender As Object, e As System.EventArgs) Handles cmd_Salir.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ' El quinto error cierra, como en frm_Contraseña.
    Private Const IntentosCerrarAplicacion As Integer = 4
    Private Const ERR_CONTRASEÑA_INCORRECTA_INICIO As String = "La contraseña introducida no es correcta."
    Private Const Titulo_Err_Contrasenya_Incorrecta_Inicio As String = "Contraseña incorrecta"
    ' El director es el empleado 0, como en frm_Contraseña.
    Private Const CONSULTA_BD_BUSCAR_CONTRASENA As String = "SELECT PW_Empleado FROM tbempleado WHERE CodigoEmpleado = 0"

    ''' <summary>
    ''' Failed-attempt counter. It is not reset when a different employee is selected, so failures
    ''' add up across selections.
    ''' </summary>
    Dim contadorErr As Integer = 0
    ''' <summary>
    ''' Set only by a click on Label1 and never cleared. Once set, every accept first tries the
    ''' stored director password.
    ''' </summary>
    Dim solicitarContraseñaDirector As Boolean = False

    ''' <summary>
    ''' Director mode is checked first, against the password stored under ContrasenaDirector. On a
    ''' match it logs the code -2 and closes with OK. On a mismatch it falls through to the normal
    ''' check against txtPW.Tag.
    ''' </summary>
    Private Sub cmd_Aceptar_Click(sender As Object, e As System.EventArgs) Handles cmd_Aceptar.Click

        If solicitarContraseñaDirector = True Then
            ' La contraseña de dirección es la guardada en datos.
            If txtPW.Text = AccessDatabase.DatabaseHelper.LeerDato("ContrasenaDirector") Then

                cn.Update_BD_Local("logs_sistema", "Descripcion = 'Introducción de contraseña " & -2 & "'", "", True, "Inicio: Contraseña. Empresa: " & DiscoC & Proceso & ".", False, "", "", "", 1)
                DialogResult = DialogResult.OK

                Me.Close()
                Return
            End If

        End If

        ' After Load this Tag is never Nothing, because PreseleccionarDirector sets it to -1.
        If lblNomEmpleado.Tag Is Nothing Then

        Else
            ' Compares the typed text with the password cached in txtPW.Tag by the last selection.
            ' The log uses the selected Tag: -1 after preselection, -2 after the director button,
            ' or the employee's code otherwise.
            If txtPW.Tag = txtPW.Text Then
                cn.Update_BD_Local("logs_sistema", "Descripcion = 'Introducción de contraseña " & Long.Parse(lblNomEmpleado.Tag) & "'", "", True, "Inicio: Contraseña. Empresa: " & DiscoC & Proceso & ".", False, "", "", "", 1)

                DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' contadorErr values 0 to 3 show the warning and count the failure. When the value
                ' reaches 4, the form closes with Abort instead.
                If contadorErr < IntentosCerrarAplicacion Then

                    MsgBox(ERR_CONTRASEÑA_INCORRECTA_INICIO, vbOKOnly + vbExclamation, Titulo_Err_Contrasenya_Incorrecta_Inicio)
                    contadorErr += 1
                Else
                    'Se cierra la aplicacion
                    DialogResult = DialogResult.Abort
                    Close()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The button event delivers the clicked ObjetoPanel itself in e. Its Valor holds the
    ''' EmployeeEntry built in cargarBotonesEmpleados.
    ''' </summary>
    Private Sub ManejadorEventosLocal(sender As Object, e As Object)

        Dim B As PanelTactil.ObjetoPanel = CType(e, PanelTactil.ObjetoPanel)

        Dim empleado = CType(B.Valor, EmployeeEntry)

        lblNomEmpleado.Text = empleado.FirstName & RecursosVarios.Simbolos.Espacio & empleado.LastName
        lblNomEmpleado.Tag = empleado.Id
        ' Caches the employee's password for cmd_Aceptar_Click. A null column has already become
        ' an empty string through ToString.
        txtPW.Tag = IIf(IsDBNull(empleado.Password), "", empleado.Password)
        cmdRecordarContraseña.Visible = False
    End Sub

    ''' <summary>
    ''' Selects employee 0 and caches that employee's password, or an empty string when the row or
    ''' value is missing. It differs from btnDirector_Click only in tagging the selection -1 instead
    ''' of -2.
    ''' </summary>
    Private Sub PreseleccionarDirector(sender As Object, e As EventArgs)
        lblNomEmpleado.Text = RecursosVarios.Simbolos.GuionBajo
        lblNomEmpleado.Tag = -1
        cmdRecordarContraseña.Visible = False
        Dim Sql As String = CONSULTA_BD_BUSCAR_CONTRASENA
        Dim drs = cn.ConsultaBD_DataTableReader(Sql)
        If drs.Read Then
            txtPW.Tag = IIf(IsDBNull(drs("PW_Empleado")), "", drs("PW_Empleado"))
        Else
            txtPW.Tag = ""
        End If
        txtPW.Focus()
    End Sub

    Private Sub txtPW_GotFocus(sender As Object, e As EventArgs) Handles txtPW.GotFocus
        txtPW.BackColor = Colorear.ObtenerColor_Foco
    End Sub

    Private Sub txtPW_LostFocus(sender As Object, e As EventArgs) Handles txtPW.LostFocus
        txtPW.BackColor = Colorear.ObtenercolorTextBox
    End Sub

    ''' <summary>
    ''' Opens the password change form without blocking, sharing the connection and the
    ''' Redimensionar instance. Every selection handler hides this button.
    ''' </summary>
    Private Sub cmdRecordarContraseña_Click(sender As Object, e As EventArgs) Handles cmdRecordarContraseña.Click
        Dim frm As New Configuracion.frm_CambioPWDireccion(conexion, DiscoC, Proceso, Redimensionar, lngCodTienda, True)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the password box runs the same check as the accept button.
    ''' </summary>
    Private Sub txtPW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPW.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            cmd_Aceptar_Click(cmd_Aceptar, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Tags the selection -2, the same code the director-mode path writes to the log, and caches
    ''' employee 0's stored password.
    ''' </summary>
    Private Sub btnDirector_Click(sender As Object, e As EventArgs) Handles btnDirector.Click

        lblNomEmpleado.Text = RecursosVarios.Simbolos.GuionBajo
        lblNomEmpleado.Tag = -2
        cmdRecordarContraseña.Visible = False
        Dim Sql As String = CONSULTA_BD_BUSCAR_CONTRASENA
        Dim drs = cn.ConsultaBD_DataTableReader(Sql)
        If drs.Read Then
            txtPW.Tag = IIf(IsDBNull(drs("PW_Empleado")), "", drs("PW_Empleado"))
        Else
            txtPW.Tag = ""
        End If
        txtPW.Focus()
    End Sub

    Private Sub fr_menu_Paint(sender As Object, e As PaintEventArgs) Handles fr_menu.Paint

    End Sub

    ''' <summary>
    ''' Uses late binding on sender to make each listed control's background transparent on every
    ''' paint.
    ''' </summary>
    Private Sub Etiquetas_Paint(sender As Object, e As PaintEventArgs) Handles cmdRecordarContraseña.Paint, lblNomEmpleado.Paint, Label1.Paint, Label2.Paint
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub frm_ContraseñaTPV_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        txtPW.Focus()
    End Sub

    ''' <summary>
    ''' Despite the name, this handler runs on Label1's click. It switches cmd_Aceptar_Click into
    ''' director-password mode.
    ''' </summary>
    Private Sub btnDirector_GotFocus(sender As Object, e As EventArgs) Handles Label1.Click
        solicitarContraseñaDirector = True
    End Sub

    Private Sub frm_ContraseñaTPV_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    ''' <summary>
    ''' Read-only holder for one employee row, attached to a touch button. Category receives the
    ''' NuevaTienda column.
    ''' </summary>
    Private Class EmployeeEntry
        Private mId As String
        Private mFirstName As String
        Private mLastName As String
        Private mPhotoPath As String
        Private mColorCode As String
        Private mCategory As String
        Private mPassword As String

        Public Sub New(id As String, firstName As String, lastName As String, photoPath As String, colorCode As String, category As String, password As String)
            mId = id
            mFirstName = firstName
            mLastName = lastName
            mPhotoPath = photoPath
            mColorCode = colorCode
            mCategory = category
            mPassword = password
        End Sub

        Public ReadOnly Property Id As String
            Get
                Return mId
            End Get
        End Property

        Public ReadOnly Property FirstName As String
            Get
                Return mFirstName
            End Get
        End Property

        Public ReadOnly Property LastName As String
            Get
                Return mLastName
            End Get
        End Property

        Public ReadOnly Property PhotoPath As String
            Get
                Return mPhotoPath
            End Get
        End Property

        Public ReadOnly Property ColorCode As String
            Get
                Return mColorCode
            End Get
        End Property

        Public ReadOnly Property Category As String
            Get
                Return mCategory
            End Get
        End Property

        Public ReadOnly Property Password As String
            Get
                Return mPassword
            End Get
        End Property
    End Class

End Class
End Namespace

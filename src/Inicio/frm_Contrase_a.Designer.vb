Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Contraseña
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Contraseña))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.fr_SeparacionV = New System.Windows.Forms.Panel()
        Me.fr_SeparacionH3 = New System.Windows.Forms.Panel()
        Me.fr_SeparacionH2 = New System.Windows.Forms.Panel()
        Me.fr_menu = New System.Windows.Forms.Panel()
        Me.panelEmpleados = New PanelTactil.PanelTactil()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.cmdRecordarContraseña = New System.Windows.Forms.Label()
        Me.lblNomEmpleado = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmd_Aceptar = New System.Windows.Forms.Button()
        Me.btnDirector = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Telefonos = New System.Windows.Forms.Label()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.fr_cabecera.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.fr_menu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(720, 470)
        Me.fr_cabecera.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Arial Black", 15.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(46, 10)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(500, 29)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "SELECCIONE EL USUARIO QUE VA A ENTRAR EN EL PROGRAMA"
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(0, 0)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(50, 50)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 18
        Me.Bandera.TabStop = False
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        Me.Frame4.Location = New System.Drawing.Point(570, 4)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(135, 41)
        Me.Frame4.TabIndex = 13
        Me.Frame4.Visible = False
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        Me.fr_Zoom4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fr_Zoom4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom4.Location = New System.Drawing.Point(100, 7)
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.Size = New System.Drawing.Size(30, 30)
        Me.fr_Zoom4.TabIndex = 3
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        Me.fr_Zoom4.Visible = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        Me.fr_Zoom3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fr_Zoom3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom3.Location = New System.Drawing.Point(66, 7)
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.Size = New System.Drawing.Size(30, 30)
        Me.fr_Zoom3.TabIndex = 2
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        Me.fr_Zoom3.Visible = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.fr_Zoom2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fr_Zoom2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom2.Location = New System.Drawing.Point(33, 7)
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.Size = New System.Drawing.Size(30, 30)
        Me.fr_Zoom2.TabIndex = 1
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        Me.fr_Zoom2.Visible = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        Me.fr_Zoom1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.fr_Zoom1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.fr_Zoom1.Location = New System.Drawing.Point(3, 7)
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.Size = New System.Drawing.Size(30, 30)
        Me.fr_Zoom1.TabIndex = 0
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        Me.fr_Zoom1.Visible = False
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.frHijo.Controls.Add(Me.fr_SeparacionV)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH3)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH2)
        Me.frHijo.Controls.Add(Me.fr_menu)
        Me.frHijo.Controls.Add(Me.Panel2)
        Me.frHijo.Controls.Add(Me.cmd_Salir)
        Me.frHijo.Location = New System.Drawing.Point(0, 50)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(720, 420)
        Me.frHijo.TabIndex = 0
        '
        'fr_SeparacionV
        '
        Me.fr_SeparacionV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionV.Location = New System.Drawing.Point(330, 0)
        Me.fr_SeparacionV.Name = "fr_SeparacionV"
        Me.fr_SeparacionV.Size = New System.Drawing.Size(1, 400)
        Me.fr_SeparacionV.TabIndex = 397
        '
        'fr_SeparacionH3
        '
        Me.fr_SeparacionH3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH3.Location = New System.Drawing.Point(336, 280)
        Me.fr_SeparacionH3.Name = "fr_SeparacionH3"
        Me.fr_SeparacionH3.Size = New System.Drawing.Size(380, 1)
        Me.fr_SeparacionH3.TabIndex = 396
        '
        'fr_SeparacionH2
        '
        Me.fr_SeparacionH2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fr_SeparacionH2.Location = New System.Drawing.Point(1, 399)
        Me.fr_SeparacionH2.Name = "fr_SeparacionH2"
        Me.fr_SeparacionH2.Size = New System.Drawing.Size(720, 1)
        Me.fr_SeparacionH2.TabIndex = 395
        '
        'fr_menu
        '
        Me.fr_menu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fr_menu.Controls.Add(Me.panelEmpleados)
        Me.fr_menu.Controls.Add(Me.Panel1)
        Me.fr_menu.Controls.Add(Me.Label2)
        Me.fr_menu.Location = New System.Drawing.Point(1, 1)
        Me.fr_menu.Name = "fr_menu"
        Me.fr_menu.Padding = New System.Windows.Forms.Padding(2)
        Me.fr_menu.Size = New System.Drawing.Size(715, 397)
        Me.fr_menu.TabIndex = 0
        '
        'panelEmpleados
        '
        Me.panelEmpleados.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.panelEmpleados.ColorActivado = True
        Me.panelEmpleados.ColorFondoPanel = System.Drawing.SystemColors.ButtonFace
        Me.panelEmpleados.ColorVisible = True
        Me.panelEmpleados.FlechaDerVisible = True
        Me.panelEmpleados.FlechaIzqVisible = True
        Me.panelEmpleados.Location = New System.Drawing.Point(3, 55)
        Me.panelEmpleados.MovimientoActivado = True
        Me.panelEmpleados.MovimientoVisible = True
        Me.panelEmpleados.Name = "panelEmpleados"
        Me.panelEmpleados.NumColumnasPanelInterno = 2
        Me.panelEmpleados.NumFilasPanelInterno = 3
        Me.panelEmpleados.Size = New System.Drawing.Size(325, 278)
        Me.panelEmpleados.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BotonAyuda1)
        Me.Panel1.Controls.Add(Me.txtPW)
        Me.Panel1.Controls.Add(Me.cmdRecordarContraseña)
        Me.Panel1.Controls.Add(Me.lblNomEmpleado)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmd_Aceptar)
        Me.Panel1.Controls.Add(Me.btnDirector)
        Me.Panel1.Location = New System.Drawing.Point(336, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(380, 280)
        Me.Panel1.TabIndex = 8
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(197, 243)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(34, 32)
        Me.BotonAyuda1.TabIndex = 7
        Me.BotonAyuda1.WebAyuda = "https://ayuda.example/entrarenelprograma/contrasena"
        '
        'txtPW
        '
        Me.txtPW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPW.Font = New System.Drawing.Font("Arial Black", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW.Location = New System.Drawing.Point(36, 104)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtPW.Size = New System.Drawing.Size(282, 34)
        Me.txtPW.TabIndex = 9
        '
        'cmdRecordarContraseña
        '
        Me.cmdRecordarContraseña.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecordarContraseña.Location = New System.Drawing.Point(33, 145)
        Me.cmdRecordarContraseña.Name = "cmdRecordarContraseña"
        Me.cmdRecordarContraseña.Size = New System.Drawing.Size(285, 26)
        Me.cmdRecordarContraseña.TabIndex = 6
        Me.cmdRecordarContraseña.Text = "< Olvidé mi contraseña >"
        Me.cmdRecordarContraseña.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdRecordarContraseña.Visible = False
        '
        'lblNomEmpleado
        '
        Me.lblNomEmpleado.AutoSize = True
        Me.lblNomEmpleado.Font = New System.Drawing.Font("Arial Black", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomEmpleado.Location = New System.Drawing.Point(27, 54)
        Me.lblNomEmpleado.Name = "lblNomEmpleado"
        Me.lblNomEmpleado.Size = New System.Drawing.Size(169, 24)
        Me.lblNomEmpleado.TabIndex = 25
        Me.lblNomEmpleado.Text = "Nombre usuario"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(33, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 19)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Usuario :"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 18)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Introduzca la contraseña :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_Aceptar
        '
        Me.cmd_Aceptar.BackColor = System.Drawing.Color.White
        Me.cmd_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Aceptar.Font = New System.Drawing.Font("Arial Black", 12.0!)
        Me.cmd_Aceptar.Image = CType(resources.GetObject("cmd_Aceptar.Image"), System.Drawing.Image)
        Me.cmd_Aceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Aceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Aceptar.Location = New System.Drawing.Point(206, 230)
        Me.cmd_Aceptar.Name = "cmd_Aceptar"
        Me.cmd_Aceptar.Size = New System.Drawing.Size(144, 46)
        Me.cmd_Aceptar.TabIndex = 5
        Me.cmd_Aceptar.Text = "Aceptar"
        Me.cmd_Aceptar.UseVisualStyleBackColor = False
        '
        'btnDirector
        '
        Me.btnDirector.BackColor = System.Drawing.Color.White
        Me.btnDirector.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDirector.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirector.Image = CType(resources.GetObject("btnDirector.Image"), System.Drawing.Image)
        Me.btnDirector.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDirector.Location = New System.Drawing.Point(36, 230)
        Me.btnDirector.Name = "btnDirector"
        Me.btnDirector.Size = New System.Drawing.Size(144, 46)
        Me.btnDirector.TabIndex = 4
        Me.btnDirector.Text = "Director"
        Me.btnDirector.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDirector.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(7, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(703, 28)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "SELECCIONE EL USUARIO QUE VA A ENTRAR EN EL PROGRAMA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(0, 404)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(720, 6)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.lbl_Telefonos)
        Me.Panel3.Location = New System.Drawing.Point(0, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(765, 30)
        Me.Panel3.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial Black", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(205, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 24)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Carlos Ruiz "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial Black", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(344, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 24)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "info@soporte.example"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial Black", 11.0!)
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(430, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 24)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "ventas@soporte.example"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(559, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(187, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        '
        'lbl_Telefonos
        '
        Me.lbl_Telefonos.Font = New System.Drawing.Font("Arial Black", 11.0!)
        Me.lbl_Telefonos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Telefonos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Telefonos.Location = New System.Drawing.Point(348, 27)
        Me.lbl_Telefonos.Name = "lbl_Telefonos"
        Me.lbl_Telefonos.Size = New System.Drawing.Size(80, 23)
        Me.lbl_Telefonos.TabIndex = 34
        Me.lbl_Telefonos.Text = "Telefonos"
        Me.lbl_Telefonos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(586, 369)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(130, 30)
        Me.cmd_Salir.TabIndex = 4
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'lblInfo_bandera
        '
        Me.lblInfo_bandera.AutoSize = True
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInfo_bandera.Location = New System.Drawing.Point(52, 26)
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        Me.lblInfo_bandera.Size = New System.Drawing.Size(10, 20)
        Me.lblInfo_bandera.TabIndex = 19
        Me.lblInfo_bandera.Text = "."
        Me.lblInfo_bandera.Visible = False
        '
        'LblInfo_Zoom1
        '
        Me.LblInfo_Zoom1.AutoSize = True
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom1.Location = New System.Drawing.Point(626, 28)
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        Me.LblInfo_Zoom1.Size = New System.Drawing.Size(20, 20)
        Me.LblInfo_Zoom1.TabIndex = 21
        Me.LblInfo_Zoom1.Text = "x1"
        Me.LblInfo_Zoom1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom1.Visible = False
        '
        'LblInfo_Zoom4
        '
        Me.LblInfo_Zoom4.AutoSize = True
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom4.Location = New System.Drawing.Point(672, 25)
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        Me.LblInfo_Zoom4.Size = New System.Drawing.Size(20, 20)
        Me.LblInfo_Zoom4.TabIndex = 24
        Me.LblInfo_Zoom4.Text = "x4"
        Me.LblInfo_Zoom4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom4.Visible = False
        '
        'LblInfo_Zoom3
        '
        Me.LblInfo_Zoom3.AutoSize = True
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom3.Location = New System.Drawing.Point(649, 25)
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        Me.LblInfo_Zoom3.Size = New System.Drawing.Size(20, 20)
        Me.LblInfo_Zoom3.TabIndex = 23
        Me.LblInfo_Zoom3.Text = "x3"
        Me.LblInfo_Zoom3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom3.Visible = False
        '
        'LblInfo_Zoom2
        '
        Me.LblInfo_Zoom2.AutoSize = True
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom2.Location = New System.Drawing.Point(627, 25)
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        Me.LblInfo_Zoom2.Size = New System.Drawing.Size(20, 20)
        Me.LblInfo_Zoom2.TabIndex = 22
        Me.LblInfo_Zoom2.Text = "x2"
        Me.LblInfo_Zoom2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom2.Visible = False
        '
        'frm_Contraseña
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(718, 468)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(727, 495)
        Me.Name = "frm_Contraseña"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contraseña"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.frHijo.ResumeLayout(False)
        Me.fr_menu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH2 As System.Windows.Forms.Panel
    Friend WithEvents fr_menu As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPW As System.Windows.Forms.TextBox
    Friend WithEvents cmd_Aceptar As System.Windows.Forms.Button
    Friend WithEvents btnDirector As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents panelEmpleados As PanelTactil.PanelTactil
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Telefonos As System.Windows.Forms.Label
    Friend WithEvents lblNomEmpleado As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdRecordarContraseña As System.Windows.Forms.Label
    Friend WithEvents fr_SeparacionH3 As Panel
    Friend WithEvents fr_SeparacionV As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
End Class
End Namespace

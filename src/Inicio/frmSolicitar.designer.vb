Namespace Inicio
Partial Class frmSolicitar
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSolicitar))
        Me.tmrEspera = New System.Windows.Forms.Timer(Me._components)
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAutorizacion = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdEnvio = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtOtros = New System.Windows.Forms.TextBox()
        Me.rbOtros = New System.Windows.Forms.RadioButton()
        Me.rbCambioFormateo = New System.Windows.Forms.RadioButton()
        Me.rbRenovacion = New System.Windows.Forms.RadioButton()
        Me.rbNuevaCompra = New System.Windows.Forms.RadioButton()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.lblFin = New System.Windows.Forms.Label()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.PanelTeclado = New System.Windows.Forms.Panel()
        Me.bt_8 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.bt_9 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.bt_6 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.bt_5 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.DigitButton4 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.DigitButton1 = New System.Windows.Forms.Button()
        Me.DigitButton2 = New System.Windows.Forms.Button()
        Me.DigitButton3 = New System.Windows.Forms.Button()
        Me.DigitButton7 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.DigitButton0 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.ClearEntryButton = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.fr_Principal = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbladvertencia = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.frEspera = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pgEspera = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnDiscoClonado = New System.Windows.Forms.Button()
        Me.txtDiscoClonado = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.fr_botones.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frHijo.SuspendLayout()
        Me.PanelTeclado.SuspendLayout()
        Me.fr_Principal.SuspendLayout()
        Me.frEspera.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrEspera
        '
        Me.tmrEspera.Interval = 25
        '
        'LblInfo_Zoom2
        '
        Me.LblInfo_Zoom2.AutoSize = True
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom2.Location = New System.Drawing.Point(696, 26)
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        Me.LblInfo_Zoom2.Size = New System.Drawing.Size(14, 14)
        Me.LblInfo_Zoom2.TabIndex = 89
        Me.LblInfo_Zoom2.Text = "..."
        Me.LblInfo_Zoom2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom2.Visible = False
        '
        'lblInfo_bandera
        '
        Me.lblInfo_bandera.AutoSize = True
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInfo_bandera.Location = New System.Drawing.Point(43, 97)
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        Me.lblInfo_bandera.Size = New System.Drawing.Size(14, 14)
        Me.lblInfo_bandera.TabIndex = 110
        Me.lblInfo_bandera.Text = "..."
        Me.lblInfo_bandera.Visible = False
        '
        'LblInfo_Zoom1
        '
        Me.LblInfo_Zoom1.AutoSize = True
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom1.Location = New System.Drawing.Point(909, 26)
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        Me.LblInfo_Zoom1.Size = New System.Drawing.Size(14, 14)
        Me.LblInfo_Zoom1.TabIndex = 88
        Me.LblInfo_Zoom1.Text = "..."
        Me.LblInfo_Zoom1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom1.Visible = False
        '
        'LblInfo_Zoom4
        '
        Me.LblInfo_Zoom4.AutoSize = True
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom4.Location = New System.Drawing.Point(828, 26)
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        Me.LblInfo_Zoom4.Size = New System.Drawing.Size(14, 14)
        Me.LblInfo_Zoom4.TabIndex = 90
        Me.LblInfo_Zoom4.Text = "..."
        Me.LblInfo_Zoom4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom4.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Servicio de Soporte"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAutorizacion
        '
        Me.txtAutorizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAutorizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAutorizacion.Location = New System.Drawing.Point(240, 113)
        Me.txtAutorizacion.Name = "txtAutorizacion"
        Me.txtAutorizacion.Size = New System.Drawing.Size(271, 36)
        Me.txtAutorizacion.TabIndex = 65
        Me.txtAutorizacion.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(51, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 27)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Autorización:"
        Me.Label4.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.Yellow
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(255, 60)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(508, 27)
        Me.txtEmail.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(241, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Direccion de Correo:"
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.Yellow
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(255, 22)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(508, 27)
        Me.txtNombre.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(242, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre y Apellidos:"
        '
        'cmdEnvio
        '
        Me.cmdEnvio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmdEnvio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnvio.Image = CType(resources.GetObject("cmdEnvio.Image"), System.Drawing.Image)
        Me.cmdEnvio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEnvio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEnvio.Location = New System.Drawing.Point(52, 194)
        Me.cmdEnvio.Name = "cmdEnvio"
        Me.cmdEnvio.Size = New System.Drawing.Size(671, 47)
        Me.cmdEnvio.TabIndex = 7
        Me.cmdEnvio.Text = "Llamar a servicio de soporte"
        Me.cmdEnvio.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtOtros)
        Me.Panel1.Controls.Add(Me.rbOtros)
        Me.Panel1.Controls.Add(Me.rbCambioFormateo)
        Me.Panel1.Controls.Add(Me.rbRenovacion)
        Me.Panel1.Controls.Add(Me.rbNuevaCompra)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtNombre)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(52, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 123)
        Me.Panel1.TabIndex = 1
        '
        'txtOtros
        '
        Me.txtOtros.BackColor = System.Drawing.Color.Yellow
        Me.txtOtros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtros.Location = New System.Drawing.Point(255, 90)
        Me.txtOtros.MaxLength = 70
        Me.txtOtros.Multiline = True
        Me.txtOtros.Name = "txtOtros"
        Me.txtOtros.Size = New System.Drawing.Size(508, 30)
        Me.txtOtros.TabIndex = 8
        Me.txtOtros.Tag = "vbAlfanumerico"
        Me.txtOtros.Visible = False
        '
        'rbOtros
        '
        Me.rbOtros.AutoSize = True
        Me.rbOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOtros.Location = New System.Drawing.Point(8, 95)
        Me.rbOtros.Name = "rbOtros"
        Me.rbOtros.Size = New System.Drawing.Size(96, 24)
        Me.rbOtros.TabIndex = 7
        Me.rbOtros.TabStop = False
        Me.rbOtros.Text = "Otros (*)"
        Me.rbOtros.UseVisualStyleBackColor = True
        '
        'rbCambioFormateo
        '
        Me.rbCambioFormateo.AutoSize = True
        Me.rbCambioFormateo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCambioFormateo.Location = New System.Drawing.Point(8, 63)
        Me.rbCambioFormateo.Name = "rbCambioFormateo"
        Me.rbCambioFormateo.Size = New System.Drawing.Size(236, 24)
        Me.rbCambioFormateo.TabIndex = 6
        Me.rbCambioFormateo.TabStop = False
        Me.rbCambioFormateo.Text = "Cambio de Disco / Formateo"
        Me.rbCambioFormateo.UseVisualStyleBackColor = True
        '
        'rbRenovacion
        '
        Me.rbRenovacion.AutoSize = True
        Me.rbRenovacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRenovacion.Location = New System.Drawing.Point(544, 0)
        Me.rbRenovacion.Name = "rbRenovacion"
        Me.rbRenovacion.Size = New System.Drawing.Size(154, 24)
        Me.rbRenovacion.TabIndex = 9
        Me.rbRenovacion.TabStop = False
        Me.rbRenovacion.Text = "Renovación (*)"
        Me.rbRenovacion.UseVisualStyleBackColor = True
        '
        'rbNuevaCompra
        '
        Me.rbNuevaCompra.AutoSize = True
        Me.rbNuevaCompra.Checked = True
        Me.rbNuevaCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNuevaCompra.Location = New System.Drawing.Point(8, 0)
        Me.rbNuevaCompra.Name = "rbNuevaCompra"
        Me.rbNuevaCompra.Size = New System.Drawing.Size(115, 24)
        Me.rbNuevaCompra.TabIndex = 5
        Me.rbNuevaCompra.TabStop = True
        Me.rbNuevaCompra.Text = "Incidencia"
        Me.rbNuevaCompra.UseVisualStyleBackColor = True
        '
        'LblInfo_Zoom3
        '
        Me.LblInfo_Zoom3.AutoSize = True
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblInfo_Zoom3.Location = New System.Drawing.Point(773, 26)
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        Me.LblInfo_Zoom3.Size = New System.Drawing.Size(14, 14)
        Me.LblInfo_Zoom3.TabIndex = 91
        Me.LblInfo_Zoom3.Text = "..."
        Me.LblInfo_Zoom3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblInfo_Zoom3.Visible = False
        '
        'lblinfo
        '
        Me.lblinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfo.Location = New System.Drawing.Point(407, 29)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(414, 35)
        Me.lblinfo.TabIndex = 1
        Me.lblinfo.Text = "Por favor, espere por aqui. En breves se le comunicaran con usted."
        Me.lblinfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblinfo.Visible = False
        '
        'lblFin
        '
        Me.lblFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFin.Location = New System.Drawing.Point(15, 71)
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Size = New System.Drawing.Size(806, 43)
        Me.lblFin.TabIndex = 3
        Me.lblFin.Text = "Le hemos remitido la solicitud. Próximos pasos:"
        Me.lblFin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFin.Visible = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.Label8)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.fr_botones)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Location = New System.Drawing.Point(5, 5)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(950, 650)
        Me.fr_cabecera.TabIndex = 30
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        Me.Frame4.Location = New System.Drawing.Point(684, 273)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(218, 321)
        Me.Frame4.TabIndex = 99
        Me.Frame4.Visible = False
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbIdiomas.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lbIdiomas.FormattingEnabled = True
        Me.lbIdiomas.ItemHeight = 23
        Me.lbIdiomas.Items.AddRange(New Object() {"ESPAÑOL", "INGLES", "FRANCES", "ALEMAN", "ITALIANO", "CHINO", "OTRO"})
        Me.lbIdiomas.Location = New System.Drawing.Point(67, 162)
        Me.lbIdiomas.Name = "lbIdiomas"
        Me.lbIdiomas.Size = New System.Drawing.Size(149, 161)
        Me.lbIdiomas.TabIndex = 25
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        Me.fr_Zoom4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fr_Zoom4.Location = New System.Drawing.Point(32, 97)
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.Size = New System.Drawing.Size(100, 50)
        Me.fr_Zoom4.TabIndex = 24
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        Me.fr_Zoom3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fr_Zoom3.Location = New System.Drawing.Point(135, 45)
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.Size = New System.Drawing.Size(80, 50)
        Me.fr_Zoom3.TabIndex = 22
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.fr_Zoom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fr_Zoom2.Location = New System.Drawing.Point(49, 45)
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.Size = New System.Drawing.Size(80, 50)
        Me.fr_Zoom2.TabIndex = 23
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        Me.fr_Zoom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fr_Zoom1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fr_Zoom1.Location = New System.Drawing.Point(0, 45)
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.Size = New System.Drawing.Size(80, 50)
        Me.fr_Zoom1.TabIndex = 21
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ImagenTitulo.Location = New System.Drawing.Point(116, 2)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(120, 51)
        Me.ImagenTitulo.TabIndex = 97
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(608, 0)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(342, 54)
        Me.fr_botones.TabIndex = 95
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmd_Salir.Location = New System.Drawing.Point(0, 0)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(341, 50)
        Me.cmd_Salir.TabIndex = 1
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Bandera.Location = New System.Drawing.Point(10, 6)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(88, 44)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Bandera.TabIndex = 96
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(259, 13)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(334, 25)
        Me.lblTitulo.TabIndex = 94
        Me.lblTitulo.Text = "Instalaciones Paramétricas"
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.frHijo.Controls.Add(Me.PanelTeclado)
        Me.frHijo.Controls.Add(Me.fr_Principal)
        Me.frHijo.Controls.Add(Me.txtAutorizacion)
        Me.frHijo.Controls.Add(Me.Label4)
        Me.frHijo.Location = New System.Drawing.Point(6, 52)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(940, 590)
        Me.frHijo.TabIndex = 25
        '
        'PanelTeclado
        '
        Me.PanelTeclado.Controls.Add(Me.bt_8)
        Me.PanelTeclado.Controls.Add(Me.Button24)
        Me.PanelTeclado.Controls.Add(Me.bt_9)
        Me.PanelTeclado.Controls.Add(Me.Button25)
        Me.PanelTeclado.Controls.Add(Me.bt_6)
        Me.PanelTeclado.Controls.Add(Me.Button26)
        Me.PanelTeclado.Controls.Add(Me.bt_5)
        Me.PanelTeclado.Controls.Add(Me.Button27)
        Me.PanelTeclado.Controls.Add(Me.DigitButton4)
        Me.PanelTeclado.Controls.Add(Me.Button28)
        Me.PanelTeclado.Controls.Add(Me.DigitButton1)
        Me.PanelTeclado.Controls.Add(Me.DigitButton2)
        Me.PanelTeclado.Controls.Add(Me.DigitButton3)
        Me.PanelTeclado.Controls.Add(Me.DigitButton7)
        Me.PanelTeclado.Controls.Add(Me.Button32)
        Me.PanelTeclado.Controls.Add(Me.DigitButton0)
        Me.PanelTeclado.Controls.Add(Me.Button33)
        Me.PanelTeclado.Controls.Add(Me.ClearEntryButton)
        Me.PanelTeclado.Controls.Add(Me.Button11)
        Me.PanelTeclado.Controls.Add(Me.Button13)
        Me.PanelTeclado.Controls.Add(Me.Button10)
        Me.PanelTeclado.Controls.Add(Me.Button14)
        Me.PanelTeclado.Controls.Add(Me.Button9)
        Me.PanelTeclado.Controls.Add(Me.Button15)
        Me.PanelTeclado.Controls.Add(Me.Button16)
        Me.PanelTeclado.Controls.Add(Me.Button17)
        Me.PanelTeclado.Controls.Add(Me.Button5)
        Me.PanelTeclado.Controls.Add(Me.Button2)
        Me.PanelTeclado.Controls.Add(Me.Button21)
        Me.PanelTeclado.Controls.Add(Me.Button22)
        Me.PanelTeclado.Controls.Add(Me.Button34)
        Me.PanelTeclado.Controls.Add(Me.Button35)
        Me.PanelTeclado.Controls.Add(Me.Button36)
        Me.PanelTeclado.Controls.Add(Me.Button23)
        Me.PanelTeclado.Controls.Add(Me.Button29)
        Me.PanelTeclado.Controls.Add(Me.Button30)
        Me.PanelTeclado.Controls.Add(Me.Button31)
        Me.PanelTeclado.Controls.Add(Me.Button12)
        Me.PanelTeclado.Controls.Add(Me.Button8)
        Me.PanelTeclado.Controls.Add(Me.Button7)
        Me.PanelTeclado.Controls.Add(Me.Button6)
        Me.PanelTeclado.Controls.Add(Me.Button18)
        Me.PanelTeclado.Controls.Add(Me.Button19)
        Me.PanelTeclado.Controls.Add(Me.Button20)
        Me.PanelTeclado.Location = New System.Drawing.Point(723, 257)
        Me.PanelTeclado.Name = "PanelTeclado"
        Me.PanelTeclado.Size = New System.Drawing.Size(200, 220)
        Me.PanelTeclado.TabIndex = 134
        '
        'bt_8
        '
        Me.bt_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_8.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_8.Image = CType(resources.GetObject("bt_8.Image"), System.Drawing.Image)
        Me.bt_8.Location = New System.Drawing.Point(65, 2)
        Me.bt_8.Name = "bt_8"
        Me.bt_8.Size = New System.Drawing.Size(59, 51)
        Me.bt_8.TabIndex = 61
        Me.bt_8.Tag = "vbAlfaNumerico"
        Me.bt_8.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(129, 132)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(67, 123)
        Me.Button24.TabIndex = 132
        Me.Button24.Tag = "& "
        Me.Button24.Text = "& "
        Me.Button24.UseVisualStyleBackColor = True
        '
        'bt_9
        '
        Me.bt_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_9.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_9.Image = CType(resources.GetObject("bt_9.Image"), System.Drawing.Image)
        Me.bt_9.Location = New System.Drawing.Point(129, 2)
        Me.bt_9.Name = "bt_9"
        Me.bt_9.Size = New System.Drawing.Size(67, 51)
        Me.bt_9.TabIndex = 62
        Me.bt_9.Tag = "vbAlfaNumerico"
        Me.bt_9.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(129, 66)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(67, 63)
        Me.Button25.TabIndex = 130
        Me.Button25.Tag = "R"
        Me.Button25.Text = "R"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'bt_6
        '
        Me.bt_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_6.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_6.Image = CType(resources.GetObject("bt_6.Image"), System.Drawing.Image)
        Me.bt_6.Location = New System.Drawing.Point(129, 68)
        Me.bt_6.Name = "bt_6"
        Me.bt_6.Size = New System.Drawing.Size(67, 63)
        Me.bt_6.TabIndex = 64
        Me.bt_6.Tag = "vbAlfaNumerico"
        Me.bt_6.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(65, 131)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(59, 124)
        Me.Button26.TabIndex = 128
        Me.Button26.Tag = "+"
        Me.Button26.Text = "+"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'bt_5
        '
        Me.bt_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_5.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_5.Image = CType(resources.GetObject("bt_5.Image"), System.Drawing.Image)
        Me.bt_5.Location = New System.Drawing.Point(65, 68)
        Me.bt_5.Name = "bt_5"
        Me.bt_5.Size = New System.Drawing.Size(59, 63)
        Me.bt_5.TabIndex = 63
        Me.bt_5.Tag = "vbAlfaNumerico"
        Me.bt_5.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(1, 129)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(63, 127)
        Me.Button27.TabIndex = 126
        Me.Button27.Tag = "INTRO"
        Me.Button27.Text = "INTRO"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'DigitButton4
        '
        Me.DigitButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton4.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton4.Image = CType(resources.GetObject("bt_4.Image"), System.Drawing.Image)
        Me.DigitButton4.Location = New System.Drawing.Point(1, 68)
        Me.DigitButton4.Name = "bt_4"
        Me.DigitButton4.Size = New System.Drawing.Size(63, 63)
        Me.DigitButton4.TabIndex = 60
        Me.DigitButton4.Tag = "vbAlfaNumerico"
        Me.DigitButton4.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(194, 1)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(0, 0)
        Me.Button28.TabIndex = 127
        Me.Button28.Tag = "- "
        Me.Button28.Text = "- "
        Me.Button28.UseVisualStyleBackColor = True
        '
        'DigitButton1
        '
        Me.DigitButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton1.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton1.Image = CType(resources.GetObject("bt_1.Image"), System.Drawing.Image)
        Me.DigitButton1.Location = New System.Drawing.Point(1, 2)
        Me.DigitButton1.Name = "bt_1"
        Me.DigitButton1.Size = New System.Drawing.Size(63, 51)
        Me.DigitButton1.TabIndex = 58
        Me.DigitButton1.Tag = "vbAlfaNumerico"
        Me.DigitButton1.UseVisualStyleBackColor = True
        '
        'DigitButton2
        '
        Me.DigitButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton2.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton2.Image = CType(resources.GetObject("bt_2.Image"), System.Drawing.Image)
        Me.DigitButton2.Location = New System.Drawing.Point(65, 2)
        Me.DigitButton2.Name = "bt_2"
        Me.DigitButton2.Size = New System.Drawing.Size(59, 51)
        Me.DigitButton2.TabIndex = 59
        Me.DigitButton2.Tag = "vbAlfaNumerico"
        Me.DigitButton2.UseVisualStyleBackColor = True
        '
        'DigitButton3
        '
        Me.DigitButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton3.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton3.Image = CType(resources.GetObject("bt_3.Image"), System.Drawing.Image)
        Me.DigitButton3.Location = New System.Drawing.Point(129, 2)
        Me.DigitButton3.Name = "bt_3"
        Me.DigitButton3.Size = New System.Drawing.Size(67, 51)
        Me.DigitButton3.TabIndex = 63
        Me.DigitButton3.Tag = "vbAlfaNumerico"
        Me.DigitButton3.UseVisualStyleBackColor = True
        '
        'DigitButton7
        '
        Me.DigitButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton7.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton7.Image = CType(resources.GetObject("bt_7.Image"), System.Drawing.Image)
        Me.DigitButton7.Location = New System.Drawing.Point(1, 2)
        Me.DigitButton7.Name = "bt_7"
        Me.DigitButton7.Size = New System.Drawing.Size(63, 51)
        Me.DigitButton7.TabIndex = 60
        Me.DigitButton7.Tag = "vbAlfaNumerico"
        Me.DigitButton7.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(97, 196)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(31, 55)
        Me.Button32.TabIndex = 129
        Me.Button32.Tag = "="
        Me.Button32.Text = "="
        Me.Button32.UseVisualStyleBackColor = True
        '
        'DigitButton0
        '
        Me.DigitButton0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DigitButton0.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DigitButton0.Image = CType(resources.GetObject("bt_0.Image"), System.Drawing.Image)
        Me.DigitButton0.Location = New System.Drawing.Point(1, 196)
        Me.DigitButton0.Name = "bt_0"
        Me.DigitButton0.Size = New System.Drawing.Size(94, 55)
        Me.DigitButton0.TabIndex = 65
        Me.DigitButton0.Tag = "Cadena"
        Me.DigitButton0.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(97, 196)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(31, 55)
        Me.Button33.TabIndex = 129
        Me.Button33.Tag = "="
        Me.Button33.Text = "="
        Me.Button33.UseVisualStyleBackColor = True
        '
        'ClearEntryButton
        '
        Me.ClearEntryButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearEntryButton.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearEntryButton.Location = New System.Drawing.Point(97, 131)
        Me.ClearEntryButton.Name = "bt_ce"
        Me.ClearEntryButton.Size = New System.Drawing.Size(31, 62)
        Me.ClearEntryButton.TabIndex = 131
        Me.ClearEntryButton.Tag = "CE"
        Me.ClearEntryButton.Text = "CE"
        Me.ClearEntryButton.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(1, 130)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(31, 62)
        Me.Button11.TabIndex = 135
        Me.Button11.Tag = "<"
        Me.Button11.Text = "<"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(128, 130)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(31, 62)
        Me.Button13.TabIndex = 136
        Me.Button13.Tag = "E"
        Me.Button13.Text = "E"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(65, 195)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(31, 62)
        Me.Button10.TabIndex = 137
        Me.Button10.Tag = "-"
        Me.Button10.Text = "-"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(32, 195)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(31, 62)
        Me.Button14.TabIndex = 138
        Me.Button14.Tag = "U"
        Me.Button14.Text = "U"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(1, 196)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(94, 55)
        Me.Button9.TabIndex = 139
        Me.Button9.Tag = "Cadena"
        Me.Button9.Text = "Cadena"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(1, 129)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(63, 127)
        Me.Button15.TabIndex = 140
        Me.Button15.Tag = "INTRO"
        Me.Button15.Text = "INTRO"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(97, 195)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(31, 62)
        Me.Button16.TabIndex = 141
        Me.Button16.Tag = "="
        Me.Button16.Text = "="
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(128, 194)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(31, 62)
        Me.Button17.TabIndex = 142
        Me.Button17.Tag = "Y"
        Me.Button17.Text = "Y"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(32, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(31, 63)
        Me.Button5.TabIndex = 144
        Me.Button5.Tag = "Q"
        Me.Button5.Text = "Q"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(33, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 63)
        Me.Button2.TabIndex = 145
        Me.Button2.Tag = "W"
        Me.Button2.Text = "W"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(97, 2)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(31, 63)
        Me.Button21.TabIndex = 146
        Me.Button21.Tag = "T"
        Me.Button21.Text = "T"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(129, 2)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, 63)
        Me.Button22.TabIndex = 147
        Me.Button22.Tag = "E"
        Me.Button22.Text = "E"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(65, 66)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(31, 63)
        Me.Button34.TabIndex = 148
        Me.Button34.Tag = "S"
        Me.Button34.Text = "S"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(33, 66)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(31, 63)
        Me.Button35.TabIndex = 149
        Me.Button35.Tag = "D"
        Me.Button35.Text = "D"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(1, 66)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(31, 63)
        Me.Button36.TabIndex = 150
        Me.Button36.Tag = "A"
        Me.Button36.Text = "A"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(97, 66)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(31, 63)
        Me.Button23.TabIndex = 151
        Me.Button23.Tag = "R"
        Me.Button23.Text = "R"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(128, 66)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(31, 63)
        Me.Button29.TabIndex = 152
        Me.Button29.Tag = "G"
        Me.Button29.Text = "G"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(65, 131)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(31, 63)
        Me.Button30.TabIndex = 153
        Me.Button30.Tag = "F"
        Me.Button30.Text = "F"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(33, 131)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(31, 63)
        Me.Button31.TabIndex = 154
        Me.Button31.Tag = "V"
        Me.Button31.Text = "V"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(1, 131)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(31, 63)
        Me.Button12.TabIndex = 155
        Me.Button12.Tag = "C"
        Me.Button12.Text = "C"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(129, 130)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(31, 62)
        Me.Button8.TabIndex = 156
        Me.Button8.Tag = "E"
        Me.Button8.Text = "E"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(97, 130)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(31, 62)
        Me.Button7.TabIndex = 157
        Me.Button7.Tag = "Z"
        Me.Button7.Text = "Z"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(1, 196)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(94, 55)
        Me.Button6.TabIndex = 158
        Me.Button6.Tag = "Cadena"
        Me.Button6.Text = "Cadena"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(97, 196)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(31, 55)
        Me.Button18.TabIndex = 217
        Me.Button18.Tag = "="
        Me.Button18.Text = "="
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(129, 196)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(63, 55)
        Me.Button19.TabIndex = 218
        Me.Button19.Tag = "Cadena"
        Me.Button19.Text = "Cadena"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("MS Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(33, 195)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(31, 62)
        Me.Button20.TabIndex = 219
        Me.Button20.Tag = "I"
        Me.Button20.Text = "I"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'fr_Principal
        '
        Me.fr_Principal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fr_Principal.Controls.Add(Me.btnDiscoClonado)
        Me.fr_Principal.Controls.Add(Me.txtDiscoClonado)
        Me.fr_Principal.Controls.Add(Me.Label9)
        Me.fr_Principal.Controls.Add(Me.lbladvertencia)
        Me.fr_Principal.Controls.Add(Me.Label7)
        Me.fr_Principal.Controls.Add(Me.Label6)
        Me.fr_Principal.Controls.Add(Me.frEspera)
        Me.fr_Principal.Controls.Add(Me.cmdEnvio)
        Me.fr_Principal.Controls.Add(Me.Panel1)
        Me.fr_Principal.Controls.Add(Me.Label1)
        Me.fr_Principal.Location = New System.Drawing.Point(0, 1)
        Me.fr_Principal.Name = "fr_Principal"
        Me.fr_Principal.Size = New System.Drawing.Size(944, 582)
        Me.fr_Principal.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 350)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(901, 45)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "ACTUALMENTE SE ESTA PRODUCIENDO UNA AVERIA CON ALGUNA CLONCIÓN EN ALGUN DISCO DURO..." &
    ""
        '
        'lbladvertencia
        '
        Me.lbladvertencia.BackColor = System.Drawing.Color.Transparent
        Me.lbladvertencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladvertencia.Location = New System.Drawing.Point(3, 263)
        Me.lbladvertencia.Name = "lbladvertencia"
        Me.lbladvertencia.Size = New System.Drawing.Size(939, 87)
        Me.lbladvertencia.TabIndex = 67
        Me.lbladvertencia.Text = "Servicio de copia de seguridad y mantenimiento informático"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(310, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(352, 24)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Servicio ofrecido por:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(261, 35)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Teléfono de contacto:"
        '
        'frEspera
        '
        Me.frEspera.Controls.Add(Me.lblinfo)
        Me.frEspera.Controls.Add(Me.lblFin)
        Me.frEspera.Controls.Add(Me.Label5)
        Me.frEspera.Controls.Add(Me.pgEspera)
        Me.frEspera.Location = New System.Drawing.Point(17, 6)
        Me.frEspera.Name = "frEspera"
        Me.frEspera.Size = New System.Drawing.Size(842, 149)
        Me.frEspera.TabIndex = 2
        Me.frEspera.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(434, 29)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Enviando solicitud al servicio de soporte:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgEspera
        '
        Me.pgEspera.Location = New System.Drawing.Point(170, 37)
        Me.pgEspera.Name = "pgEspera"
        Me.pgEspera.Size = New System.Drawing.Size(512, 28)
        Me.pgEspera.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label8.Location = New System.Drawing.Point(434, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 14)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'btnDiscoClonado
        '
        Me.btnDiscoClonado.Location = New System.Drawing.Point(51, 449)
        Me.btnDiscoClonado.Name = "btnDiscoClonado"
        Me.btnDiscoClonado.Size = New System.Drawing.Size(67, 63)
        Me.btnDiscoClonado.TabIndex = 71
        Me.btnDiscoClonado.Text = "Clonación"
        Me.btnDiscoClonado.UseVisualStyleBackColor = True
        Me.btnDiscoClonado.Visible = False
        '
        'txtDiscoClonado
        '
        Me.txtDiscoClonado.BackColor = System.Drawing.Color.Yellow
        Me.txtDiscoClonado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscoClonado.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscoClonado.Location = New System.Drawing.Point(139, 439)
        Me.txtDiscoClonado.Name = "txtDiscoClonado"
        Me.txtDiscoClonado.Size = New System.Drawing.Size(755, 62)
        Me.txtDiscoClonado.TabIndex = 72
        Me.txtDiscoClonado.Tag = "vbAlfanumerico"
        Me.txtDiscoClonado.Visible = False
        '
        'frmSolicitar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 660)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSolicitar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servicio de soporte"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.fr_botones.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        Me.PanelTeclado.ResumeLayout(False)
        Me.fr_Principal.ResumeLayout(False)
        Me.fr_Principal.PerformLayout()
        Me.frEspera.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

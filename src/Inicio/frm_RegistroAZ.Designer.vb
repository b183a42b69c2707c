Namespace Inicio
Partial Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_RegistroAZ))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdCondiciones = New System.Windows.Forms.Button()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdRecuperacion = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.FifthPart = New System.Windows.Forms.TextBox()
        Me.FourthPart = New System.Windows.Forms.TextBox()
        Me.ThirdPart = New System.Windows.Forms.TextBox()
        Me.SecondPart = New System.Windows.Forms.TextBox()
        Me.FirstPart = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.cmdRegistrar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdSolicitar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblAvisoHora = New System.Windows.Forms.Label()
        Me.frInsertarRegistro = New System.Windows.Forms.Panel()
        Me.frConfirmacion = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.fr_botones.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_cabecera.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frInsertarRegistro.SuspendLayout()
        Me.frConfirmacion.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frHijo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(99, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 79)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "   ++ Registrarse"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'cmdCondiciones
        '
        Me.cmdCondiciones.BackColor = System.Drawing.Color.White
        Me.cmdCondiciones.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCondiciones.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCondiciones.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdCondiciones.Image = CType(resources.GetObject("cmdCondiciones.Image"), System.Drawing.Image)
        Me.cmdCondiciones.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCondiciones.Location = New System.Drawing.Point(11, 6)
        Me.cmdCondiciones.Name = "cmdCondiciones"
        Me.cmdCondiciones.Size = New System.Drawing.Size(87, 79)
        Me.cmdCondiciones.TabIndex = 29
        Me.cmdCondiciones.Text = "Condiciones Protección de Datos"
        Me.cmdCondiciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCondiciones.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.cmdCondiciones.UseVisualStyleBackColor = False
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.Button1)
        Me.fr_botones.Controls.Add(Me.cmdRecuperacion)
        Me.fr_botones.Controls.Add(Me.cmdCondiciones)
        Me.fr_botones.Controls.Add(Me.cmdAyuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(296, -3)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(691, 94)
        Me.fr_botones.TabIndex = 31
        '
        'cmdRecuperacion
        '
        Me.cmdRecuperacion.BackColor = System.Drawing.Color.White
        Me.cmdRecuperacion.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRecuperacion.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdRecuperacion.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdRecuperacion.Image = CType(resources.GetObject("cmdRecuperacion.Image"), System.Drawing.Image)
        Me.cmdRecuperacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdRecuperacion.Location = New System.Drawing.Point(591, 6)
        Me.cmdRecuperacion.Name = "cmdRecuperacion"
        Me.cmdRecuperacion.Size = New System.Drawing.Size(87, 79)
        Me.cmdRecuperacion.TabIndex = 6
        Me.cmdRecuperacion.Text = "Recupere su contraseña"
        Me.cmdRecuperacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdRecuperacion.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.cmdRecuperacion.UseVisualStyleBackColor = False
        Me.cmdRecuperacion.Visible = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAyuda.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdAyuda.Image = CType(resources.GetObject("cmdAyuda.Image"), System.Drawing.Image)
        Me.cmdAyuda.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAyuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAyuda.Location = New System.Drawing.Point(495, 6)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(87, 79)
        Me.cmdAyuda.TabIndex = 3
        Me.cmdAyuda.Text = "De una clínica dental   ¡GRATIS! Haga click aquí."
        Me.cmdAyuda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdAyuda.UseVisualStyleBackColor = False
        Me.cmdAyuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(591, 6)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(87, 79)
        Me.cmd_Salir.TabIndex = 2
        Me.cmd_Salir.Text = "Salir   (Esc)"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'FifthPart
        '
        Me.FifthPart.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.FifthPart.Location = New System.Drawing.Point(556, 261)
        Me.FifthPart.MaxLength = 28
        Me.FifthPart.Name = "txt5"
        Me.FifthPart.Size = New System.Drawing.Size(108, 33)
        Me.FifthPart.TabIndex = 72
        Me.FifthPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourthPart
        '
        Me.FourthPart.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.FourthPart.Location = New System.Drawing.Point(400, 261)
        Me.FourthPart.MaxLength = 8
        Me.FourthPart.Name = "txt4"
        Me.FourthPart.Size = New System.Drawing.Size(150, 33)
        Me.FourthPart.TabIndex = 71
        Me.FourthPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ThirdPart
        '
        Me.ThirdPart.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.ThirdPart.Location = New System.Drawing.Point(257, 261)
        Me.ThirdPart.MaxLength = 28
        Me.ThirdPart.Name = "txt3"
        Me.ThirdPart.Size = New System.Drawing.Size(140, 33)
        Me.ThirdPart.TabIndex = 70
        Me.ThirdPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SecondPart
        '
        Me.SecondPart.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.SecondPart.Location = New System.Drawing.Point(400, 200)
        Me.SecondPart.MaxLength = 28
        Me.SecondPart.Name = "txt2"
        Me.SecondPart.Size = New System.Drawing.Size(264, 33)
        Me.SecondPart.TabIndex = 69
        Me.SecondPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FirstPart
        '
        Me.FirstPart.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.FirstPart.Location = New System.Drawing.Point(257, 200)
        Me.FirstPart.MaxLength = 28
        Me.FirstPart.Name = "txt1"
        Me.FirstPart.Size = New System.Drawing.Size(140, 33)
        Me.FirstPart.TabIndex = 68
        Me.FirstPart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(417, 300)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 30)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Buscador"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(257, 300)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 30)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Buscador"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(400, 239)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(264, 22)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Buscador"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(257, 239)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 21)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "Buscador"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(654, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(229, 44)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "Registro Usuarios"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(10, 9)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(103, 64)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 13
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(128, 16)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(322, 39)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "GESTION DENTAL"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(157, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 31)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Si ya disponía de una cuenta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(556, 300)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 30)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Código cliente"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(371, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(593, 247)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Se ha enviado un mail al email proporcionado, revisar posible carpeta SPAM."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(204, 172)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 51
        Me.PictureBox4.TabStop = False
        '
        'cmdRegistrar
        '
        Me.cmdRegistrar.BackColor = System.Drawing.Color.White
        Me.cmdRegistrar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdRegistrar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular)
        Me.cmdRegistrar.Image = CType(resources.GetObject("cmdRegistrar.Image"), System.Drawing.Image)
        Me.cmdRegistrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRegistrar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdRegistrar.Location = New System.Drawing.Point(11, 6)
        Me.cmdRegistrar.Name = "cmdRegistrar"
        Me.cmdRegistrar.Size = New System.Drawing.Size(180, 80)
        Me.cmdRegistrar.TabIndex = 29
        Me.cmdRegistrar.Text = "Completar con mis datos actuales."
        Me.cmdRegistrar.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(9, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(737, 31)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Introduzca los datos que recibió al solicitar el alta de su clínica dental."
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LimeGreen
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(436, 440)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(194, 61)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Completar Registro"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(256, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(219, 40)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Su clínica dental"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(-4, -3)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(996, 84)
        Me.fr_cabecera.TabIndex = 32
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ImagenTitulo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ImagenTitulo.Image = CType(resources.GetObject("ImagenTitulo.Image"), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagenTitulo.Location = New System.Drawing.Point(454, 15)
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.Size = New System.Drawing.Size(52, 52)
        Me.ImagenTitulo.TabIndex = 36
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 27.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(511, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(482, 70)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Registro de usuario"
        '
        'cmdSolicitar
        '
        Me.cmdSolicitar.BackColor = System.Drawing.Color.LimeGreen
        Me.cmdSolicitar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSolicitar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSolicitar.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.cmdSolicitar.Image = CType(resources.GetObject("cmdSolicitar.Image"), System.Drawing.Image)
        Me.cmdSolicitar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSolicitar.Location = New System.Drawing.Point(452, 7)
        Me.cmdSolicitar.Name = "cmdSolicitar"
        Me.cmdSolicitar.Size = New System.Drawing.Size(221, 61)
        Me.cmdSolicitar.TabIndex = 20
        Me.cmdSolicitar.Text = "Completar Registro"
        Me.cmdSolicitar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSolicitar.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.cmdSolicitar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(298, 390)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(155, 69)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Pendiente del pago del último recibo."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(769, 366)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 275)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "o bien ya ha finalizado los trámites para su alta vía web."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(-63, 306)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(338, 31)
        Me.Label3.TabIndex = 12
        Me.Label3.Tag = ""
        Me.Label3.Text = "Importe mensualidad pendiente"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(778, -24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 30)
        Me.Label1.TabIndex = 12
        Me.Label1.Tag = ""
        Me.Label1.Text = "Importe mensualidad pendiente"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(724, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(46, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'lblAvisoHora
        '
        Me.lblAvisoHora.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular)
        Me.lblAvisoHora.ForeColor = System.Drawing.Color.Black
        Me.lblAvisoHora.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAvisoHora.Location = New System.Drawing.Point(96, 90)
        Me.lblAvisoHora.Name = "lblAvisoHora"
        Me.lblAvisoHora.Size = New System.Drawing.Size(641, 88)
        Me.lblAvisoHora.TabIndex = 26
        Me.lblAvisoHora.Text = "No tiene registrada su clínica en el sistema"
        Me.lblAvisoHora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAvisoHora.Visible = False
        '
        'frInsertarRegistro
        '
        Me.frInsertarRegistro.Controls.Add(Me.FifthPart)
        Me.frInsertarRegistro.Controls.Add(Me.FourthPart)
        Me.frInsertarRegistro.Controls.Add(Me.ThirdPart)
        Me.frInsertarRegistro.Controls.Add(Me.SecondPart)
        Me.frInsertarRegistro.Controls.Add(Me.FirstPart)
        Me.frInsertarRegistro.Controls.Add(Me.Label10)
        Me.frInsertarRegistro.Controls.Add(Me.Label13)
        Me.frInsertarRegistro.Controls.Add(Me.Label14)
        Me.frInsertarRegistro.Controls.Add(Me.Label15)
        Me.frInsertarRegistro.Controls.Add(Me.Label9)
        Me.frInsertarRegistro.Controls.Add(Me.Label12)
        Me.frInsertarRegistro.Controls.Add(Me.Label11)
        Me.frInsertarRegistro.Controls.Add(Me.PictureBox4)
        Me.frInsertarRegistro.Controls.Add(Me.cmdRegistrar)
        Me.frInsertarRegistro.Controls.Add(Me.Label8)
        Me.frInsertarRegistro.Controls.Add(Me.Label7)
        Me.frInsertarRegistro.Controls.Add(Me.Label4)
        Me.frInsertarRegistro.Controls.Add(Me.lblAvisoHora)
        Me.frInsertarRegistro.Location = New System.Drawing.Point(9, 5)
        Me.frInsertarRegistro.Name = "frInsertarRegistro"
        Me.frInsertarRegistro.Size = New System.Drawing.Size(960, 472)
        Me.frInsertarRegistro.TabIndex = 33
        Me.frInsertarRegistro.Visible = False
        '
        'frConfirmacion
        '
        Me.frConfirmacion.Controls.Add(Me.frInsertarRegistro)
        Me.frConfirmacion.Controls.Add(Me.cmdSolicitar)
        Me.frConfirmacion.Controls.Add(Me.Label6)
        Me.frConfirmacion.Controls.Add(Me.Label5)
        Me.frConfirmacion.Controls.Add(Me.Label3)
        Me.frConfirmacion.Controls.Add(Me.Label1)
        Me.frConfirmacion.Controls.Add(Me.PictureBox2)
        Me.frConfirmacion.Controls.Add(Me.PictureBox1)
        Me.frConfirmacion.Controls.Add(Me.Label2)
        Me.frConfirmacion.Controls.Add(Me.Button2)
        Me.frConfirmacion.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.frConfirmacion.Location = New System.Drawing.Point(19, -133)
        Me.frConfirmacion.Name = "frConfirmacion"
        Me.frConfirmacion.Size = New System.Drawing.Size(960, 493)
        Me.frConfirmacion.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(95, 152)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.frHijo.Controls.Add(Me.frConfirmacion)
        Me.frHijo.Location = New System.Drawing.Point(8, 2)
        Me.frHijo.Name = "frHijo"
        Me.frHijo.Size = New System.Drawing.Size(979, 438)
        Me.frHijo.TabIndex = 37
        '
        'frm_RegistroAZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 637)
        Me.Controls.Add(Me.fr_botones)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Controls.Add(Me.frHijo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_RegistroAZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion Dental Registro Clínicas"
        Me.fr_botones.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frInsertarRegistro.ResumeLayout(False)
        Me.frInsertarRegistro.PerformLayout()
        Me.frConfirmacion.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frHijo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

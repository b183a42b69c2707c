Imports System.Threading

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Principal))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblIDAzure = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.LocucionVoz1 = New LocucionVoz.LocucionVoz()
        Me.frComprar = New System.Windows.Forms.Panel()
        Me.LocucionVozMini11 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini10 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini9 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini8 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini7 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini6 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini5 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini4 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini3 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini2 = New LocucionVoz.LocucionVozMini()
        Me.LocucionVozMini1 = New LocucionVoz.LocucionVozMini()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.lblAudio11 = New System.Windows.Forms.Label()
        Me.lblAudio10 = New System.Windows.Forms.Label()
        Me.lblAudio9 = New System.Windows.Forms.Label()
        Me.lblAudio8 = New System.Windows.Forms.Label()
        Me.lblAudio7 = New System.Windows.Forms.Label()
        Me.lblAudio6 = New System.Windows.Forms.Label()
        Me.lblAudio5 = New System.Windows.Forms.Label()
        Me.lblAudio4 = New System.Windows.Forms.Label()
        Me.lblAudio3 = New System.Windows.Forms.Label()
        Me.lblAudio2 = New System.Windows.Forms.Label()
        Me.lblAudio1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdComoComprar = New System.Windows.Forms.Button()
        Me.cmdActualizar = New System.Windows.Forms.Button()
        Me.fr_Reloj = New System.Windows.Forms.Panel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblPrograma = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSalirHora = New System.Windows.Forms.Button()
        Me.lbl_Reloj = New System.Windows.Forms.Label()
        Me.cmdRegistrar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ct_zapateria = New System.Windows.Forms.TextBox()
        Me.ct_Panaderia = New System.Windows.Forms.TextBox()
        Me.ct_supermercado = New System.Windows.Forms.TextBox()
        Me.ct_textil = New System.Windows.Forms.TextBox()
        Me.ct_Clinicas = New System.Windows.Forms.TextBox()
        Me.TxtSpa = New System.Windows.Forms.TextBox()
        Me.ct_Drogueria = New System.Windows.Forms.TextBox()
        Me.ct_Estetica = New System.Windows.Forms.TextBox()
        Me.ct_Peluqueria = New System.Windows.Forms.TextBox()
        Me.cmdComprar = New System.Windows.Forms.Button()
        Me.frExtras = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.frInfoEmpleado = New System.Windows.Forms.Panel()
        Me.lblInfoEmpleado = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lbl_hora_2 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.btAyuda = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblTipoReg_2 = New System.Windows.Forms.Label()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.frMarquesina = New System.Windows.Forms.Panel()
        Me.cmd_Terminal = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.cmd_usuario = New System.Windows.Forms.Panel()
        Me.lblUsuario = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.cmd_Hora = New System.Windows.Forms.Panel()
        Me.lblHora = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.cmd_Ayuda = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.cmdTipoRegistro = New System.Windows.Forms.Panel()
        Me.lblTipoReg = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.fr_SeparacionH3 = New System.Windows.Forms.Panel()
        Me.fr_SeparacionH2 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblBanner = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lbl_Telefonos = New System.Windows.Forms.Label()
        Me.frPromocion_1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblComprados = New System.Windows.Forms.Label()
        Me.cmdComprarPromo = New System.Windows.Forms.Button()
        Me.lblHoras = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblDescuento = New System.Windows.Forms.Label()
        Me.frImagenesMarquesina = New System.Windows.Forms.Panel()
        Me.picPrincipal2 = New System.Windows.Forms.PictureBox()
        Me.picPrincipal1 = New System.Windows.Forms.PictureBox()
        Me.fr_SeparacionV = New System.Windows.Forms.Panel()
        Me.fr_menu = New System.Windows.Forms.Panel()
        Me.frEspera = New System.Windows.Forms.Panel()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.lblFin = New System.Windows.Forms.Label()
        Me.cmdWhatsApp = New System.Windows.Forms.Button()
        Me.bt_controlhorario = New System.Windows.Forms.Button()
        Me.cmdEmails = New System.Windows.Forms.Button()
        Me.cmdClinicas = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdGraficos = New System.Windows.Forms.Button()
        Me.btSMS = New System.Windows.Forms.Button()
        Me.btClientesDeuda = New System.Windows.Forms.Button()
        Me.btAcercaDe = New System.Windows.Forms.Button()
        Me.cmd_NivelesAcceso = New System.Windows.Forms.Button()
        Me.cmdConfiguracion = New System.Windows.Forms.Button()
        Me.btComisiones = New System.Windows.Forms.Button()
        Me.btListados = New System.Windows.Forms.Button()
        Me.btStock = New System.Windows.Forms.Button()
        Me.btBonos = New System.Windows.Forms.Button()
        Me.btAgenda = New System.Windows.Forms.Button()
        Me.btCaja = New System.Windows.Forms.Button()
        Me.btMantenimiento = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdFacturaE = New System.Windows.Forms.Button()
        Me.cmdEmpleado = New System.Windows.Forms.Button()
        Me.cmdConectarEnRed = New System.Windows.Forms.Button()
        Me.cmdRegistro = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmdHora = New System.Windows.Forms.Button()
        Me.imgQrSolver = New System.Windows.Forms.PictureBox()
        Me.cmdAsistencia = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmdAsistenteIA = New System.Windows.Forms.Button()
        Me.LineaW8 = New System.Windows.Forms.Panel()
        Me.lblIdioma = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.tmr_Reloj = New System.Windows.Forms.Timer(Me._components)
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me._components)
        Me.tmrMovimiento = New System.Windows.Forms.Timer(Me._components)
        Me.tmrInfo = New System.Windows.Forms.Timer(Me._components)
        Me.tmrMovInfo = New System.Windows.Forms.Timer(Me._components)
        Me.tmrExtras = New System.Windows.Forms.Timer(Me._components)
        Me.tmrMovMarquesina = New System.Windows.Forms.Timer(Me._components)
        Me.Tarea = New System.ComponentModel.BackgroundWorker()
        Me.tmr_Promo_1 = New System.Windows.Forms.Timer(Me._components)
        Me.TmrBanner = New System.Windows.Forms.Timer(Me._components)
        Me.tmrEspera = New System.Windows.Forms.Timer(Me._components)
        Me.lbldiseñonuevo = New System.Windows.Forms.Label()
        Me.fr_cabecera.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.frComprar.SuspendLayout()
        Me.fr_Reloj.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frExtras.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frInfoEmpleado.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btAyuda.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frMarquesina.SuspendLayout()
        Me.cmd_Terminal.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmd_usuario.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmd_Hora.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmd_Ayuda.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmdTipoRegistro.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frPromocion_1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frImagenesMarquesina.SuspendLayout()
        CType(Me.picPrincipal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPrincipal1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_menu.SuspendLayout()
        Me.frEspera.SuspendLayout()
        CType(Me.imgQrSolver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.lbldiseñonuevo)
        Me.fr_cabecera.Controls.Add(Me.lblIDAzure)
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.LineaW8)
        Me.fr_cabecera.Controls.Add(Me.lblIdioma)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        resources.ApplyResources(Me.fr_cabecera, "fr_cabecera")
        Me.fr_cabecera.Name = "fr_cabecera"
        '
        'lblIDAzure
        '
        resources.ApplyResources(Me.lblIDAzure, "lblIDAzure")
        Me.lblIDAzure.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblIDAzure.Name = "lblIDAzure"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.Name = "Frame4"
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lbIdiomas, "lbIdiomas")
        Me.lbIdiomas.FormattingEnabled = False
        Me.lbIdiomas.Items.AddRange(New Object() {resources.GetString("lbIdiomas.Items"), resources.GetString("lbIdiomas.Items1"), resources.GetString("lbIdiomas.Items2"), resources.GetString("lbIdiomas.Items3"), resources.GetString("lbIdiomas.Items4"), resources.GetString("lbIdiomas.Items5"), resources.GetString("lbIdiomas.Items6")})
        Me.lbIdiomas.Name = "lbIdiomas"
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.fr_Zoom4, "fr_Zoom4")
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.fr_Zoom3, "fr_Zoom3")
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.fr_Zoom2, "fr_Zoom2")
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.fr_Zoom1, "fr_Zoom1")
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.frHijo.Controls.Add(Me.LocucionVoz1)
        Me.frHijo.Controls.Add(Me.frComprar)
        Me.frHijo.Controls.Add(Me.cmdComoComprar)
        Me.frHijo.Controls.Add(Me.cmdActualizar)
        Me.frHijo.Controls.Add(Me.fr_Reloj)
        Me.frHijo.Controls.Add(Me.cmdRegistrar)
        Me.frHijo.Controls.Add(Me.Button2)
        Me.frHijo.Controls.Add(Me.Button1)
        Me.frHijo.Controls.Add(Me.GroupBox1)
        Me.frHijo.Controls.Add(Me.cmdComprar)
        Me.frHijo.Controls.Add(Me.frExtras)
        Me.frHijo.Controls.Add(Me.frMarquesina)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH3)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH2)
        Me.frHijo.Controls.Add(Me.Panel2)
        Me.frHijo.Controls.Add(Me.fr_SeparacionV)
        Me.frHijo.Controls.Add(Me.fr_menu)
        Me.frHijo.Controls.Add(Me.cmdEmpleado)
        Me.frHijo.Controls.Add(Me.cmdConectarEnRed)
        Me.frHijo.Controls.Add(Me.cmdRegistro)
        Me.frHijo.Controls.Add(Me.cmdAyuda)
        Me.frHijo.Controls.Add(Me.cmdHora)
        Me.frHijo.Controls.Add(Me.imgQrSolver)
        Me.frHijo.Controls.Add(Me.cmdAsistencia)
        Me.frHijo.Controls.Add(Me.cmd_Salir)
        Me.frHijo.Controls.Add(Me.cmdAsistenteIA)
        resources.ApplyResources(Me.frHijo, "frHijo")
        Me.frHijo.Name = "frHijo"
        '
        'LocucionVoz1
        '
        Me.LocucionVoz1.AudiosBotonAyuda = ""
        Me.LocucionVoz1.AudiosNomPrograma = "GestPro - Terminal"
        Me.LocucionVoz1.AudiosTipoProgramaAyuda = "Terminal, Manejo de Sistema"
        Me.LocucionVoz1.CambiarTextoBoton = "cerrar ventana|Cerrar manual|Ver y escuchar presentación"
        Me.LocucionVoz1.IdAudio = ""
        resources.ApplyResources(Me.LocucionVoz1, "LocucionVoz1")
        Me.LocucionVoz1.Name = "LocucionVoz1"
        '
        'frComprar
        '
        Me.frComprar.BackColor = System.Drawing.Color.DarkGray
        Me.frComprar.Controls.Add(Me.LocucionVozMini11)
        Me.frComprar.Controls.Add(Me.LocucionVozMini10)
        Me.frComprar.Controls.Add(Me.LocucionVozMini9)
        Me.frComprar.Controls.Add(Me.LocucionVozMini8)
        Me.frComprar.Controls.Add(Me.LocucionVozMini7)
        Me.frComprar.Controls.Add(Me.LocucionVozMini6)
        Me.frComprar.Controls.Add(Me.LocucionVozMini5)
        Me.frComprar.Controls.Add(Me.LocucionVozMini4)
        Me.frComprar.Controls.Add(Me.LocucionVozMini3)
        Me.frComprar.Controls.Add(Me.LocucionVozMini2)
        Me.frComprar.Controls.Add(Me.LocucionVozMini1)
        Me.frComprar.Controls.Add(Me.Button5)
        Me.frComprar.Controls.Add(Me.lblAudio11)
        Me.frComprar.Controls.Add(Me.lblAudio10)
        Me.frComprar.Controls.Add(Me.lblAudio9)
        Me.frComprar.Controls.Add(Me.lblAudio8)
        Me.frComprar.Controls.Add(Me.lblAudio7)
        Me.frComprar.Controls.Add(Me.lblAudio6)
        Me.frComprar.Controls.Add(Me.lblAudio5)
        Me.frComprar.Controls.Add(Me.lblAudio4)
        Me.frComprar.Controls.Add(Me.lblAudio3)
        Me.frComprar.Controls.Add(Me.lblAudio2)
        Me.frComprar.Controls.Add(Me.lblAudio1)
        Me.frComprar.Controls.Add(Me.Label8)
        Me.frComprar.Controls.Add(Me.Label7)
        Me.frComprar.Controls.Add(Me.Button4)
        Me.frComprar.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.frComprar, "frComprar")
        Me.frComprar.Name = "frComprar"
        '
        'LocucionVozMini11
        '
        Me.LocucionVozMini11.AudiosBotonAyuda = ""
        Me.LocucionVozMini11.AudiosNomPrograma = ""
        Me.LocucionVozMini11.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini11.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini11.IdAudio = "31"
        resources.ApplyResources(Me.LocucionVozMini11, "LocucionVozMini11")
        Me.LocucionVozMini11.Name = "LocucionVozMini11"
        Me.LocucionVozMini11.Tag = "4"
        '
        'LocucionVozMini10
        '
        Me.LocucionVozMini10.AudiosBotonAyuda = ""
        Me.LocucionVozMini10.AudiosNomPrograma = ""
        Me.LocucionVozMini10.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini10.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini10.IdAudio = "30"
        resources.ApplyResources(Me.LocucionVozMini10, "LocucionVozMini10")
        Me.LocucionVozMini10.Name = "LocucionVozMini10"
        Me.LocucionVozMini10.Tag = "4"
        '
        'LocucionVozMini9
        '
        Me.LocucionVozMini9.AudiosBotonAyuda = ""
        Me.LocucionVozMini9.AudiosNomPrograma = ""
        Me.LocucionVozMini9.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini9.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini9.IdAudio = "29"
        resources.ApplyResources(Me.LocucionVozMini9, "LocucionVozMini9")
        Me.LocucionVozMini9.Name = "LocucionVozMini9"
        Me.LocucionVozMini9.Tag = "4"
        '
        'LocucionVozMini8
        '
        Me.LocucionVozMini8.AudiosBotonAyuda = ""
        Me.LocucionVozMini8.AudiosNomPrograma = ""
        Me.LocucionVozMini8.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini8.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini8.IdAudio = "28"
        resources.ApplyResources(Me.LocucionVozMini8, "LocucionVozMini8")
        Me.LocucionVozMini8.Name = "LocucionVozMini8"
        Me.LocucionVozMini8.Tag = "4"
        '
        'LocucionVozMini7
        '
        Me.LocucionVozMini7.AudiosBotonAyuda = ""
        Me.LocucionVozMini7.AudiosNomPrograma = ""
        Me.LocucionVozMini7.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini7.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini7.IdAudio = "27"
        resources.ApplyResources(Me.LocucionVozMini7, "LocucionVozMini7")
        Me.LocucionVozMini7.Name = "LocucionVozMini7"
        Me.LocucionVozMini7.Tag = "4"
        '
        'LocucionVozMini6
        '
        Me.LocucionVozMini6.AudiosBotonAyuda = ""
        Me.LocucionVozMini6.AudiosNomPrograma = ""
        Me.LocucionVozMini6.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini6.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini6.IdAudio = "26"
        resources.ApplyResources(Me.LocucionVozMini6, "LocucionVozMini6")
        Me.LocucionVozMini6.Name = "LocucionVozMini6"
        Me.LocucionVozMini6.Tag = "4"
        '
        'LocucionVozMini5
        '
        Me.LocucionVozMini5.AudiosBotonAyuda = ""
        Me.LocucionVozMini5.AudiosNomPrograma = ""
        Me.LocucionVozMini5.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini5.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini5.IdAudio = "25"
        resources.ApplyResources(Me.LocucionVozMini5, "LocucionVozMini5")
        Me.LocucionVozMini5.Name = "LocucionVozMini5"
        Me.LocucionVozMini5.Tag = "4"
        '
        'LocucionVozMini4
        '
        Me.LocucionVozMini4.AudiosBotonAyuda = ""
        Me.LocucionVozMini4.AudiosNomPrograma = ""
        Me.LocucionVozMini4.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini4.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini4.IdAudio = "24"
        resources.ApplyResources(Me.LocucionVozMini4, "LocucionVozMini4")
        Me.LocucionVozMini4.Name = "LocucionVozMini4"
        Me.LocucionVozMini4.Tag = "4"
        '
        'LocucionVozMini3
        '
        Me.LocucionVozMini3.AudiosBotonAyuda = ""
        Me.LocucionVozMini3.AudiosNomPrograma = ""
        Me.LocucionVozMini3.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini3.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini3.IdAudio = "23"
        resources.ApplyResources(Me.LocucionVozMini3, "LocucionVozMini3")
        Me.LocucionVozMini3.Name = "LocucionVozMini3"
        Me.LocucionVozMini3.Tag = "4"
        '
        'LocucionVozMini2
        '
        Me.LocucionVozMini2.AudiosBotonAyuda = ""
        Me.LocucionVozMini2.AudiosNomPrograma = ""
        Me.LocucionVozMini2.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini2.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini2.IdAudio = "22"
        resources.ApplyResources(Me.LocucionVozMini2, "LocucionVozMini2")
        Me.LocucionVozMini2.Name = "LocucionVozMini2"
        Me.LocucionVozMini2.Tag = "4"
        '
        'LocucionVozMini1
        '
        Me.LocucionVozMini1.AudiosBotonAyuda = ""
        Me.LocucionVozMini1.AudiosNomPrograma = ""
        Me.LocucionVozMini1.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini1.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini1.IdAudio = "21"
        resources.ApplyResources(Me.LocucionVozMini1, "LocucionVozMini1")
        Me.LocucionVozMini1.Name = "LocucionVozMini1"
        Me.LocucionVozMini1.Tag = "4"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'lblAudio11
        '
        resources.ApplyResources(Me.lblAudio11, "lblAudio11")
        Me.lblAudio11.Name = "lblAudio11"
        '
        'lblAudio10
        '
        resources.ApplyResources(Me.lblAudio10, "lblAudio10")
        Me.lblAudio10.Name = "lblAudio10"
        '
        'lblAudio9
        '
        resources.ApplyResources(Me.lblAudio9, "lblAudio9")
        Me.lblAudio9.Name = "lblAudio9"
        '
        'lblAudio8
        '
        resources.ApplyResources(Me.lblAudio8, "lblAudio8")
        Me.lblAudio8.Name = "lblAudio8"
        '
        'lblAudio7
        '
        resources.ApplyResources(Me.lblAudio7, "lblAudio7")
        Me.lblAudio7.Name = "lblAudio7"
        '
        'lblAudio6
        '
        resources.ApplyResources(Me.lblAudio6, "lblAudio6")
        Me.lblAudio6.Name = "lblAudio6"
        '
        'lblAudio5
        '
        resources.ApplyResources(Me.lblAudio5, "lblAudio5")
        Me.lblAudio5.Name = "lblAudio5"
        '
        'lblAudio4
        '
        resources.ApplyResources(Me.lblAudio4, "lblAudio4")
        Me.lblAudio4.Name = "lblAudio4"
        '
        'lblAudio3
        '
        resources.ApplyResources(Me.lblAudio3, "lblAudio3")
        Me.lblAudio3.Name = "lblAudio3"
        '
        'lblAudio2
        '
        resources.ApplyResources(Me.lblAudio2, "lblAudio2")
        Me.lblAudio2.Name = "lblAudio2"
        '
        'lblAudio1
        '
        resources.ApplyResources(Me.lblAudio1, "lblAudio1")
        Me.lblAudio1.Name = "lblAudio1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'cmdComoComprar
        '
        Me.cmdComoComprar.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdComoComprar, "cmdComoComprar")
        Me.cmdComoComprar.Name = "cmdComoComprar"
        Me.cmdComoComprar.UseVisualStyleBackColor = False
        '
        'cmdActualizar
        '
        Me.cmdActualizar.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdActualizar, "cmdActualizar")
        Me.cmdActualizar.Name = "cmdActualizar"
        Me.cmdActualizar.UseVisualStyleBackColor = False
        '
        'fr_Reloj
        '
        Me.fr_Reloj.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Reloj.Controls.Add(Me.lblVersion)
        Me.fr_Reloj.Controls.Add(Me.lblPrograma)
        Me.fr_Reloj.Controls.Add(Me.Label1)
        Me.fr_Reloj.Controls.Add(Me.cmdSalirHora)
        Me.fr_Reloj.Controls.Add(Me.lbl_Reloj)
        resources.ApplyResources(Me.fr_Reloj, "fr_Reloj")
        Me.fr_Reloj.Name = "fr_Reloj"
        '
        'lblVersion
        '
        resources.ApplyResources(Me.lblVersion, "lblVersion")
        Me.lblVersion.Name = "lblVersion"
        '
        'lblPrograma
        '
        resources.ApplyResources(Me.lblPrograma, "lblPrograma")
        Me.lblPrograma.Name = "lblPrograma"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmdSalirHora
        '
        Me.cmdSalirHora.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdSalirHora, "cmdSalirHora")
        Me.cmdSalirHora.Name = "cmdSalirHora"
        Me.cmdSalirHora.UseVisualStyleBackColor = False
        '
        'lbl_Reloj
        '
        resources.ApplyResources(Me.lbl_Reloj, "lbl_Reloj")
        Me.lbl_Reloj.Name = "lbl_Reloj"
        '
        'cmdRegistrar
        '
        Me.cmdRegistrar.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdRegistrar, "cmdRegistrar")
        Me.cmdRegistrar.Name = "cmdRegistrar"
        Me.cmdRegistrar.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Pink
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ct_zapateria)
        Me.GroupBox1.Controls.Add(Me.ct_Panaderia)
        Me.GroupBox1.Controls.Add(Me.ct_supermercado)
        Me.GroupBox1.Controls.Add(Me.ct_textil)
        Me.GroupBox1.Controls.Add(Me.ct_Clinicas)
        Me.GroupBox1.Controls.Add(Me.TxtSpa)
        Me.GroupBox1.Controls.Add(Me.ct_Drogueria)
        Me.GroupBox1.Controls.Add(Me.ct_Estetica)
        Me.GroupBox1.Controls.Add(Me.ct_Peluqueria)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ct_zapateria
        '
        resources.ApplyResources(Me.ct_zapateria, "ct_zapateria")
        Me.ct_zapateria.Name = "ct_zapateria"
        Me.ct_zapateria.ReadOnly = True
        '
        'ct_Panaderia
        '
        resources.ApplyResources(Me.ct_Panaderia, "ct_Panaderia")
        Me.ct_Panaderia.Name = "ct_Panaderia"
        Me.ct_Panaderia.ReadOnly = True
        '
        'ct_supermercado
        '
        resources.ApplyResources(Me.ct_supermercado, "ct_supermercado")
        Me.ct_supermercado.Name = "ct_supermercado"
        Me.ct_supermercado.ReadOnly = True
        '
        'ct_textil
        '
        resources.ApplyResources(Me.ct_textil, "ct_textil")
        Me.ct_textil.Name = "ct_textil"
        Me.ct_textil.ReadOnly = True
        '
        'ct_Clinicas
        '
        resources.ApplyResources(Me.ct_Clinicas, "ct_Clinicas")
        Me.ct_Clinicas.Name = "ct_Clinicas"
        Me.ct_Clinicas.ReadOnly = True
        '
        'TxtSpa
        '
        resources.ApplyResources(Me.TxtSpa, "ct_Spa")
        Me.TxtSpa.Name = "ct_Spa"
        Me.TxtSpa.ReadOnly = True
        '
        'ct_Drogueria
        '
        resources.ApplyResources(Me.ct_Drogueria, "ct_Drogueria")
        Me.ct_Drogueria.Name = "ct_Drogueria"
        Me.ct_Drogueria.ReadOnly = True
        '
        'ct_Estetica
        '
        resources.ApplyResources(Me.ct_Estetica, "ct_Estetica")
        Me.ct_Estetica.Name = "ct_Estetica"
        Me.ct_Estetica.ReadOnly = True
        '
        'ct_Peluqueria
        '
        resources.ApplyResources(Me.ct_Peluqueria, "ct_Peluqueria")
        Me.ct_Peluqueria.Name = "ct_Peluqueria"
        Me.ct_Peluqueria.ReadOnly = True
        '
        'cmdComprar
        '
        Me.cmdComprar.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdComprar, "cmdComprar")
        Me.cmdComprar.Name = "cmdComprar"
        Me.cmdComprar.UseVisualStyleBackColor = False
        '
        'frExtras
        '
        Me.frExtras.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.frExtras.Controls.Add(Me.Panel5)
        Me.frExtras.Controls.Add(Me.frInfoEmpleado)
        Me.frExtras.Controls.Add(Me.Panel7)
        Me.frExtras.Controls.Add(Me.btAyuda)
        Me.frExtras.Controls.Add(Me.Panel9)
        resources.ApplyResources(Me.frExtras, "frExtras")
        Me.frExtras.Name = "frExtras"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.PictureBox22)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Name = "Label22"
        '
        'PictureBox22
        '
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        '
        'frInfoEmpleado
        '
        Me.frInfoEmpleado.Controls.Add(Me.lblInfoEmpleado)
        Me.frInfoEmpleado.Controls.Add(Me.PictureBox23)
        resources.ApplyResources(Me.frInfoEmpleado, "frInfoEmpleado")
        Me.frInfoEmpleado.Name = "frInfoEmpleado"
        '
        'lblInfoEmpleado
        '
        resources.ApplyResources(Me.lblInfoEmpleado, "lblInfoEmpleado")
        Me.lblInfoEmpleado.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfoEmpleado.Name = "lblInfoEmpleado"
        '
        'PictureBox23
        '
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lbl_hora_2)
        Me.Panel7.Controls.Add(Me.PictureBox24)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'lbl_hora_2
        '
        resources.ApplyResources(Me.lbl_hora_2, "lbl_hora_2")
        Me.lbl_hora_2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_hora_2.Name = "lbl_hora_2"
        '
        'PictureBox24
        '
        resources.ApplyResources(Me.PictureBox24, "PictureBox24")
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabStop = False
        '
        'btAyuda
        '
        Me.btAyuda.Controls.Add(Me.Label25)
        Me.btAyuda.Controls.Add(Me.PictureBox25)
        resources.ApplyResources(Me.btAyuda, "btAyuda")
        Me.btAyuda.Name = "btAyuda"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label25.Name = "Label25"
        '
        'PictureBox25
        '
        resources.ApplyResources(Me.PictureBox25, "PictureBox25")
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lblTipoReg_2)
        Me.Panel9.Controls.Add(Me.PictureBox26)
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        '
        'lblTipoReg_2
        '
        resources.ApplyResources(Me.lblTipoReg_2, "lblTipoReg_2")
        Me.lblTipoReg_2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTipoReg_2.Name = "lblTipoReg_2"
        '
        'PictureBox26
        '
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        '
        'frMarquesina
        '
        Me.frMarquesina.Controls.Add(Me.cmd_Terminal)
        Me.frMarquesina.Controls.Add(Me.cmd_usuario)
        Me.frMarquesina.Controls.Add(Me.cmd_Hora)
        Me.frMarquesina.Controls.Add(Me.cmd_Ayuda)
        Me.frMarquesina.Controls.Add(Me.cmdTipoRegistro)
        resources.ApplyResources(Me.frMarquesina, "frMarquesina")
        Me.frMarquesina.Name = "frMarquesina"
        '
        'cmd_Terminal
        '
        Me.cmd_Terminal.Controls.Add(Me.Label21)
        Me.cmd_Terminal.Controls.Add(Me.PictureBox21)
        resources.ApplyResources(Me.cmd_Terminal, "cmd_Terminal")
        Me.cmd_Terminal.Name = "cmd_Terminal"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Name = "Label21"
        '
        'PictureBox21
        '
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        '
        'cmd_usuario
        '
        Me.cmd_usuario.Controls.Add(Me.lblUsuario)
        Me.cmd_usuario.Controls.Add(Me.PictureBox20)
        resources.ApplyResources(Me.cmd_usuario, "cmd_usuario")
        Me.cmd_usuario.Name = "cmd_usuario"
        '
        'lblUsuario
        '
        resources.ApplyResources(Me.lblUsuario, "lblUsuario")
        Me.lblUsuario.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblUsuario.Name = "lblUsuario"
        '
        'PictureBox20
        '
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        '
        'cmd_Hora
        '
        Me.cmd_Hora.Controls.Add(Me.lblHora)
        Me.cmd_Hora.Controls.Add(Me.PictureBox19)
        resources.ApplyResources(Me.cmd_Hora, "cmd_Hora")
        Me.cmd_Hora.Name = "cmd_Hora"
        '
        'lblHora
        '
        resources.ApplyResources(Me.lblHora, "lblHora")
        Me.lblHora.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHora.Name = "lblHora"
        '
        'PictureBox19
        '
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.Controls.Add(Me.Label18)
        Me.cmd_Ayuda.Controls.Add(Me.PictureBox18)
        resources.ApplyResources(Me.cmd_Ayuda, "cmd_Ayuda")
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Name = "Label18"
        '
        'PictureBox18
        '
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'cmdTipoRegistro
        '
        Me.cmdTipoRegistro.Controls.Add(Me.lblTipoReg)
        Me.cmdTipoRegistro.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.cmdTipoRegistro, "cmdTipoRegistro")
        Me.cmdTipoRegistro.Name = "cmdTipoRegistro"
        '
        'lblTipoReg
        '
        resources.ApplyResources(Me.lblTipoReg, "lblTipoReg")
        Me.lblTipoReg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTipoReg.Name = "lblTipoReg"
        '
        'PictureBox17
        '
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        '
        'fr_SeparacionH3
        '
        Me.fr_SeparacionH3.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionH3, "fr_SeparacionH3")
        Me.fr_SeparacionH3.Name = "fr_SeparacionH3"
        '
        'fr_SeparacionH2
        '
        Me.fr_SeparacionH2.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionH2, "fr_SeparacionH2")
        Me.fr_SeparacionH2.Name = "fr_SeparacionH2"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblBanner)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.picLogo)
        Me.Panel2.Controls.Add(Me.lbl_Telefonos)
        Me.Panel2.Controls.Add(Me.frPromocion_1)
        Me.Panel2.Controls.Add(Me.frImagenesMarquesina)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Name = "Label3"
        '
        'lblBanner
        '
        Me.lblBanner.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblBanner, "lblBanner")
        Me.lblBanner.Name = "lblBanner"
        Me.lblBanner.Tag = "0"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Name = "Label5"
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.picLogo, "picLogo")
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabStop = False
        '
        'lbl_Telefonos
        '
        resources.ApplyResources(Me.lbl_Telefonos, "lbl_Telefonos")
        Me.lbl_Telefonos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Telefonos.Name = "lbl_Telefonos"
        '
        'frPromocion_1
        '
        Me.frPromocion_1.Controls.Add(Me.PictureBox1)
        Me.frPromocion_1.Controls.Add(Me.Label4)
        Me.frPromocion_1.Controls.Add(Me.lblComprados)
        Me.frPromocion_1.Controls.Add(Me.cmdComprarPromo)
        Me.frPromocion_1.Controls.Add(Me.lblHoras)
        Me.frPromocion_1.Controls.Add(Me.Label11)
        Me.frPromocion_1.Controls.Add(Me.Label13)
        Me.frPromocion_1.Controls.Add(Me.Label14)
        Me.frPromocion_1.Controls.Add(Me.lblDescuento)
        resources.ApplyResources(Me.frPromocion_1, "frPromocion_1")
        Me.frPromocion_1.Name = "frPromocion_1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'lblComprados
        '
        resources.ApplyResources(Me.lblComprados, "lblComprados")
        Me.lblComprados.ForeColor = System.Drawing.Color.White
        Me.lblComprados.Name = "lblComprados"
        '
        'cmdComprarPromo
        '
        Me.cmdComprarPromo.BackColor = System.Drawing.Color.LimeGreen
        Me.cmdComprarPromo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.cmdComprarPromo, "cmdComprarPromo")
        Me.cmdComprarPromo.Name = "cmdComprarPromo"
        Me.cmdComprarPromo.Tag = "0"
        Me.cmdComprarPromo.UseVisualStyleBackColor = False
        '
        'lblHoras
        '
        resources.ApplyResources(Me.lblHoras, "lblHoras")
        Me.lblHoras.ForeColor = System.Drawing.Color.White
        Me.lblHoras.Name = "lblHoras"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'lblDescuento
        '
        resources.ApplyResources(Me.lblDescuento, "lblDescuento")
        Me.lblDescuento.ForeColor = System.Drawing.Color.White
        Me.lblDescuento.Name = "lblDescuento"
        '
        'frImagenesMarquesina
        '
        Me.frImagenesMarquesina.Controls.Add(Me.picPrincipal2)
        Me.frImagenesMarquesina.Controls.Add(Me.picPrincipal1)
        resources.ApplyResources(Me.frImagenesMarquesina, "frImagenesMarquesina")
        Me.frImagenesMarquesina.Name = "frImagenesMarquesina"
        '
        'picPrincipal2
        '
        resources.ApplyResources(Me.picPrincipal2, "picPrincipal2")
        Me.picPrincipal2.Name = "picPrincipal2"
        Me.picPrincipal2.TabStop = False
        '
        'picPrincipal1
        '
        resources.ApplyResources(Me.picPrincipal1, "picPrincipal1")
        Me.picPrincipal1.Name = "picPrincipal1"
        Me.picPrincipal1.TabStop = False
        '
        'fr_SeparacionV
        '
        Me.fr_SeparacionV.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionV, "fr_SeparacionV")
        Me.fr_SeparacionV.Name = "fr_SeparacionV"
        '
        'fr_menu
        '
        Me.fr_menu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fr_menu.Controls.Add(Me.frEspera)
        Me.fr_menu.Controls.Add(Me.cmdWhatsApp)
        Me.fr_menu.Controls.Add(Me.bt_controlhorario)
        Me.fr_menu.Controls.Add(Me.cmdEmails)
        Me.fr_menu.Controls.Add(Me.cmdClinicas)
        Me.fr_menu.Controls.Add(Me.Button3)
        Me.fr_menu.Controls.Add(Me.cmdGraficos)
        Me.fr_menu.Controls.Add(Me.btSMS)
        Me.fr_menu.Controls.Add(Me.btClientesDeuda)
        Me.fr_menu.Controls.Add(Me.btAcercaDe)
        Me.fr_menu.Controls.Add(Me.cmd_NivelesAcceso)
        Me.fr_menu.Controls.Add(Me.cmdConfiguracion)
        Me.fr_menu.Controls.Add(Me.btComisiones)
        Me.fr_menu.Controls.Add(Me.btListados)
        Me.fr_menu.Controls.Add(Me.btStock)
        Me.fr_menu.Controls.Add(Me.btBonos)
        Me.fr_menu.Controls.Add(Me.btAgenda)
        Me.fr_menu.Controls.Add(Me.btCaja)
        Me.fr_menu.Controls.Add(Me.btMantenimiento)
        Me.fr_menu.Controls.Add(Me.Label2)
        Me.fr_menu.Controls.Add(Me.cmdFacturaE)
        resources.ApplyResources(Me.fr_menu, "fr_menu")
        Me.fr_menu.Name = "fr_menu"
        '
        'frEspera
        '
        Me.frEspera.Controls.Add(Me.lblinfo)
        Me.frEspera.Controls.Add(Me.lblFin)
        resources.ApplyResources(Me.frEspera, "frEspera")
        Me.frEspera.Name = "frEspera"
        '
        'lblinfo
        '
        resources.ApplyResources(Me.lblinfo, "lblinfo")
        Me.lblinfo.Name = "lblinfo"
        '
        'lblFin
        '
        resources.ApplyResources(Me.lblFin, "lblFin")
        Me.lblFin.Name = "lblFin"
        '
        'cmdWhatsApp
        '
        Me.cmdWhatsApp.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdWhatsApp, "cmdWhatsApp")
        Me.cmdWhatsApp.Name = "cmdWhatsApp"
        Me.cmdWhatsApp.UseVisualStyleBackColor = False
        '
        'bt_controlhorario
        '
        Me.bt_controlhorario.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.bt_controlhorario, "bt_controlhorario")
        Me.bt_controlhorario.Name = "bt_controlhorario"
        Me.bt_controlhorario.UseVisualStyleBackColor = False
        '
        'cmdEmails
        '
        Me.cmdEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdEmails, "cmdEmails")
        Me.cmdEmails.Name = "cmdEmails"
        Me.cmdEmails.UseVisualStyleBackColor = False
        '
        'cmdClinicas
        '
        Me.cmdClinicas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdClinicas, "cmdClinicas")
        Me.cmdClinicas.Name = "cmdClinicas"
        Me.cmdClinicas.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmdGraficos
        '
        Me.cmdGraficos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdGraficos, "cmdGraficos")
        Me.cmdGraficos.Name = "cmdGraficos"
        Me.cmdGraficos.UseVisualStyleBackColor = False
        '
        'btSMS
        '
        Me.btSMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btSMS, "btSMS")
        Me.btSMS.Name = "btSMS"
        Me.btSMS.UseVisualStyleBackColor = False
        '
        'btClientesDeuda
        '
        Me.btClientesDeuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btClientesDeuda, "btClientesDeuda")
        Me.btClientesDeuda.Name = "btClientesDeuda"
        Me.btClientesDeuda.UseVisualStyleBackColor = False
        '
        'btAcercaDe
        '
        Me.btAcercaDe.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btAcercaDe, "btAcercaDe")
        Me.btAcercaDe.Name = "btAcercaDe"
        Me.btAcercaDe.UseVisualStyleBackColor = False
        '
        'cmd_NivelesAcceso
        '
        Me.cmd_NivelesAcceso.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmd_NivelesAcceso, "cmd_NivelesAcceso")
        Me.cmd_NivelesAcceso.Name = "cmd_NivelesAcceso"
        Me.cmd_NivelesAcceso.UseVisualStyleBackColor = False
        '
        'cmdConfiguracion
        '
        Me.cmdConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdConfiguracion, "cmdConfiguracion")
        Me.cmdConfiguracion.Name = "cmdConfiguracion"
        Me.cmdConfiguracion.UseVisualStyleBackColor = False
        '
        'btComisiones
        '
        Me.btComisiones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btComisiones, "btComisiones")
        Me.btComisiones.Name = "btComisiones"
        Me.btComisiones.UseVisualStyleBackColor = False
        '
        'btListados
        '
        Me.btListados.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btListados, "btListados")
        Me.btListados.Name = "btListados"
        Me.btListados.UseVisualStyleBackColor = False
        '
        'btStock
        '
        Me.btStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btStock, "btStock")
        Me.btStock.Name = "btStock"
        Me.btStock.UseVisualStyleBackColor = False
        '
        'btBonos
        '
        Me.btBonos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btBonos, "btBonos")
        Me.btBonos.Name = "btBonos"
        Me.btBonos.UseVisualStyleBackColor = False
        '
        'btAgenda
        '
        Me.btAgenda.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btAgenda, "btAgenda")
        Me.btAgenda.Name = "btAgenda"
        Me.btAgenda.UseVisualStyleBackColor = False
        '
        'btCaja
        '
        Me.btCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btCaja, "btCaja")
        Me.btCaja.Name = "btCaja"
        Me.btCaja.UseVisualStyleBackColor = False
        '
        'btMantenimiento
        '
        Me.btMantenimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.btMantenimiento, "btMantenimiento")
        Me.btMantenimiento.Name = "btMantenimiento"
        Me.btMantenimiento.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Name = "Label2"
        '
        'cmdFacturaE
        '
        Me.cmdFacturaE.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdFacturaE, "cmdFacturaE")
        Me.cmdFacturaE.Name = "cmdFacturaE"
        Me.cmdFacturaE.UseVisualStyleBackColor = False
        '
        'cmdEmpleado
        '
        Me.cmdEmpleado.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdEmpleado, "cmdEmpleado")
        Me.cmdEmpleado.Name = "cmdEmpleado"
        Me.cmdEmpleado.UseVisualStyleBackColor = False
        '
        'cmdConectarEnRed
        '
        Me.cmdConectarEnRed.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdConectarEnRed, "cmdConectarEnRed")
        Me.cmdConectarEnRed.Name = "cmdConectarEnRed"
        Me.cmdConectarEnRed.UseVisualStyleBackColor = False
        '
        'cmdRegistro
        '
        Me.cmdRegistro.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdRegistro, "cmdRegistro")
        Me.cmdRegistro.Name = "cmdRegistro"
        Me.cmdRegistro.UseVisualStyleBackColor = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdAyuda, "cmdAyuda")
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmdHora
        '
        Me.cmdHora.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdHora, "cmdHora")
        Me.cmdHora.Name = "cmdHora"
        Me.cmdHora.UseVisualStyleBackColor = False
        '
        'imgQrSolver
        '
        Me.imgQrSolver.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.imgQrSolver, "imgQrSolver")
        Me.imgQrSolver.Name = "imgQrSolver"
        Me.imgQrSolver.TabStop = False
        '
        'cmdAsistencia
        '
        Me.cmdAsistencia.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdAsistencia, "cmdAsistencia")
        Me.cmdAsistencia.Name = "cmdAsistencia"
        Me.cmdAsistencia.UseVisualStyleBackColor = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmd_Salir, "cmd_Salir")
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmdAsistenteIA
        '
        Me.cmdAsistenteIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        resources.ApplyResources(Me.cmdAsistenteIA, "cmdAsistenteIA")
        Me.cmdAsistenteIA.Name = "cmdAsistenteIA"
        Me.cmdAsistenteIA.UseVisualStyleBackColor = False
        '
        'LineaW8
        '
        Me.LineaW8.BackColor = System.Drawing.Color.DimGray
        resources.ApplyResources(Me.LineaW8, "LineaW8")
        Me.LineaW8.Name = "LineaW8"
        '
        'lblIdioma
        '
        resources.ApplyResources(Me.lblIdioma, "lblIdioma")
        Me.lblIdioma.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblIdioma.Name = "lblIdioma"
        '
        'Bandera
        '
        resources.ApplyResources(Me.Bandera, "Bandera")
        Me.Bandera.Name = "Bandera"
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        resources.ApplyResources(Me.lblTitulo, "lblTitulo")
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Name = "lblTitulo"
        '
        'lblInfo_bandera
        '
        resources.ApplyResources(Me.lblInfo_bandera, "lblInfo_bandera")
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        '
        'LblInfo_Zoom1
        '
        resources.ApplyResources(Me.LblInfo_Zoom1, "LblInfo_Zoom1")
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        '
        'LblInfo_Zoom4
        '
        resources.ApplyResources(Me.LblInfo_Zoom4, "LblInfo_Zoom4")
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        '
        'LblInfo_Zoom3
        '
        resources.ApplyResources(Me.LblInfo_Zoom3, "LblInfo_Zoom3")
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        '
        'LblInfo_Zoom2
        '
        resources.ApplyResources(Me.LblInfo_Zoom2, "LblInfo_Zoom2")
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        '
        'tmr_Reloj
        '
        Me.tmr_Reloj.Enabled = True
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 1
        '
        'tmrMovimiento
        '
        Me.tmrMovimiento.Interval = 1000
        '
        'tmrInfo
        '
        Me.tmrInfo.Enabled = True
        Me.tmrInfo.Interval = 1
        '
        'tmrMovInfo
        '
        Me.tmrMovInfo.Interval = 500
        '
        'tmrExtras
        '
        Me.tmrExtras.Interval = 1000
        '
        'tmrMovMarquesina
        '
        Me.tmrMovMarquesina.Enabled = True
        Me.tmrMovMarquesina.Interval = 1000
        '
        'Tarea
        '
        Me.Tarea.WorkerSupportsCancellation = True
        '
        'tmr_Promo_1
        '
        Me.tmr_Promo_1.Interval = 1
        '
        'TmrBanner
        '
        Me.TmrBanner.Interval = 2000
        '
        'tmrEspera
        '
        Me.tmrEspera.Interval = 1000
        '
        'lbldiseñonuevo
        '
        resources.ApplyResources(Me.lbldiseñonuevo, "lbldiseñonuevo")
        Me.lbldiseñonuevo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbldiseñonuevo.Name = "lbldiseñonuevo"
        '
        'frm_Principal
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frm_Principal"
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.frHijo.ResumeLayout(False)
        Me.frComprar.ResumeLayout(False)
        Me.fr_Reloj.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frExtras.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frInfoEmpleado.ResumeLayout(False)
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btAyuda.ResumeLayout(False)
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frMarquesina.ResumeLayout(False)
        Me.cmd_Terminal.ResumeLayout(False)
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmd_usuario.ResumeLayout(False)
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmd_Hora.ResumeLayout(False)
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmd_Ayuda.ResumeLayout(False)
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmdTipoRegistro.ResumeLayout(False)
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frPromocion_1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frImagenesMarquesina.ResumeLayout(False)
        CType(Me.picPrincipal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPrincipal1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_menu.ResumeLayout(False)
        Me.frEspera.ResumeLayout(False)
        CType(Me.imgQrSolver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace

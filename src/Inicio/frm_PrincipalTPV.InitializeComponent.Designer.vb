Namespace Inicio
Partial Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.frTipoLicencia = New System.Windows.Forms.Panel()
        Me.frTipoLicenciaPellarix = New System.Windows.Forms.Panel()
        Me.frComprar = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SeparacionH1 = New System.Windows.Forms.Panel()
        Me.btnAyuda = New BotonAyuda.BotonAyuda()
        Me.lbldiseñonuevo = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.lblInfoPrograma = New System.Windows.Forms.Label()
        Me.lblInfoLicencia = New System.Windows.Forms.Label()
        Me.lblCaducidadPellarix = New System.Windows.Forms.Label()
        Me.lblGratuita = New System.Windows.Forms.Label()
        Me.lblNomUsuario = New System.Windows.Forms.Label()
        Me.lblTerminal = New System.Windows.Forms.Label()
        Me.lblIDAzure = New System.Windows.Forms.Label()
        Me.lblActualizaciones = New System.Windows.Forms.Label()
        Me.frEspera = New System.Windows.Forms.Panel()
        Me.frPromocion_1 = New System.Windows.Forms.Panel()
        Me.btCaja = New System.Windows.Forms.Button()
        Me.btAgenda = New System.Windows.Forms.Button()
        Me.btStock = New System.Windows.Forms.Button()
        Me.btListados = New System.Windows.Forms.Button()
        Me.btMantenimiento = New System.Windows.Forms.Button()
        Me.btClientesDeuda = New System.Windows.Forms.Button()
        Me.btBonos = New System.Windows.Forms.Button()
        Me.btComisiones = New System.Windows.Forms.Button()
        Me.cmdClinicas = New System.Windows.Forms.Button()
        Me.cmdHistorialClinico = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmdGraficos = New System.Windows.Forms.Button()
        Me.btSMS = New System.Windows.Forms.Button()
        Me.cmdEmails = New System.Windows.Forms.Button()
        Me.cmdWhatsApp = New System.Windows.Forms.Button()
        Me.bt_controlhorario = New System.Windows.Forms.Button()
        Me.cmdFacturaE = New System.Windows.Forms.Button()
        Me.cmdConfiguracion = New System.Windows.Forms.Button()
        Me.cmd_NivelesAcceso = New System.Windows.Forms.Button()
        Me.btAcercaDe = New System.Windows.Forms.Button()
        Me.lblBanner = New System.Windows.Forms.Label()
        Me.LocucionVoz1 = New LocucionVoz.LocucionVoz()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelTPV = New System.Windows.Forms.Panel()
        Me.PanelMelsaRex = New System.Windows.Forms.Panel()
        Me.fr_SeparacionPaneles = New System.Windows.Forms.Panel()
        Me.cmdTipoLicencia = New System.Windows.Forms.Button()
        Me.cmdTienda = New System.Windows.Forms.Button()
        Me.cmdActivarLicencia = New System.Windows.Forms.Button()
        Me.cmdActivarBasico = New System.Windows.Forms.Button()
        Me.cmdCondiciones = New System.Windows.Forms.Button()
        Me.cmdConectarRed = New System.Windows.Forms.Button()
        Me.SeparacionH2 = New System.Windows.Forms.Panel()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmdActualizar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdAsistencia = New System.Windows.Forms.Button()
        Me.cmdAsistenteIA = New System.Windows.Forms.Button()
        Me.imgQrSolver = New System.Windows.Forms.PictureBox()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.lblFin = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblDescuento = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblHoras = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblComprados = New System.Windows.Forms.Label()
        Me.cmdComprarPromo = New System.Windows.Forms.Button()
        Me.ct_Drogueria = New System.Windows.Forms.TextBox()
        Me.ct_tpvTallaColor = New System.Windows.Forms.TextBox()
        Me.ct_tpvPeluqueria = New System.Windows.Forms.TextBox()
        Me.ct_tpvEstetica = New System.Windows.Forms.TextBox()
        Me.ct_tpvPanaderia = New System.Windows.Forms.TextBox()
        Me.ct_tpvClinicas = New System.Windows.Forms.TextBox()
        Me.ct_tpvSupermercados = New System.Windows.Forms.TextBox()
        Me.ct_tpvZapateria = New System.Windows.Forms.TextBox()
        Me.ct_TpvPasteleria = New System.Windows.Forms.TextBox()
        Me.ct_TpvPerfumeria = New System.Windows.Forms.TextBox()
        Me.ct_TpvCanina = New System.Windows.Forms.TextBox()
        Me.ct_tpvJoyerias = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelPellarixSoft = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblNomComercialGS = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblTipoLicencia = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.gridTiposLicencia = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdPasarBasico = New System.Windows.Forms.Button()
        Me.cmdSalirTipoLicencia = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAudio1 = New System.Windows.Forms.Label()
        Me.LocucionVozMini1 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio2 = New System.Windows.Forms.Label()
        Me.LocucionVozMini2 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio3 = New System.Windows.Forms.Label()
        Me.LocucionVozMini3 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio4 = New System.Windows.Forms.Label()
        Me.LocucionVozMini4 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio5 = New System.Windows.Forms.Label()
        Me.LocucionVozMini5 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio6 = New System.Windows.Forms.Label()
        Me.LocucionVozMini6 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio7 = New System.Windows.Forms.Label()
        Me.LocucionVozMini7 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio8 = New System.Windows.Forms.Label()
        Me.LocucionVozMini8 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio9 = New System.Windows.Forms.Label()
        Me.LocucionVozMini9 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio10 = New System.Windows.Forms.Label()
        Me.LocucionVozMini10 = New LocucionVoz.LocucionVozMini()
        Me.lblAudio11 = New System.Windows.Forms.Label()
        Me.LocucionVozMini11 = New LocucionVoz.LocucionVozMini()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.tmrResaltoTipoLicencia = New System.Windows.Forms.Timer(Me._components)
        Me.tmrResaltoBasico = New System.Windows.Forms.Timer(Me._components)
        Me.tmr_Promo_1 = New System.Windows.Forms.Timer(Me._components)
        Me.tmr_Promo_Mov = New System.Windows.Forms.Timer(Me._components)
        Me.TmrBanner = New System.Windows.Forms.Timer(Me._components)
        Me.tmrEspera = New System.Windows.Forms.Timer(Me._components)
        Me.frTipoLicencia.SuspendLayout()
        Me.frTipoLicenciaPellarix.SuspendLayout()
        Me.frComprar.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SeparacionH1.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEspera.SuspendLayout()
        Me.frPromocion_1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelTPV.SuspendLayout()
        Me.PanelMelsaRex.SuspendLayout()
        CType(Me.imgQrSolver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPellarixSoft.SuspendLayout()
        CType(Me.gridTiposLicencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'frTipoLicencia
        '
        Me.frTipoLicencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.frTipoLicencia.Controls.Add(Me.lblTipoLicencia)
        Me.frTipoLicencia.Controls.Add(Me.Label9)
        Me.frTipoLicencia.Controls.Add(Me.Label10)
        Me.frTipoLicencia.Controls.Add(Me.Label12)
        Me.frTipoLicencia.Controls.Add(Me.gridTiposLicencia)
        Me.frTipoLicencia.Controls.Add(Me.cmdPasarBasico)
        Me.frTipoLicencia.Location = New System.Drawing.Point(0, 80)
        Me.frTipoLicencia.Name = "frTipoLicencia"
        Me.frTipoLicencia.Size = New System.Drawing.Size(1024, 620)
        Me.frTipoLicencia.TabIndex = 0
        Me.frTipoLicencia.Visible = False
        '
        'frTipoLicenciaPellarix
        '
        Me.frTipoLicenciaPellarix.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label22)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label23)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label24)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label25)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label26)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label27)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label28)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label29)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label30)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label31)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label32)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Label33)
        Me.frTipoLicenciaPellarix.Controls.Add(Me.Button2)
        Me.frTipoLicenciaPellarix.Location = New System.Drawing.Point(0, 80)
        Me.frTipoLicenciaPellarix.Name = "frTipoLicenciaPellarix"
        Me.frTipoLicenciaPellarix.Size = New System.Drawing.Size(1024, 620)
        Me.frTipoLicenciaPellarix.TabIndex = 1
        Me.frTipoLicenciaPellarix.Visible = False
        '
        'frComprar
        '
        Me.frComprar.BackColor = System.Drawing.Color.DarkGray
        Me.frComprar.Controls.Add(Me.Label7)
        Me.frComprar.Controls.Add(Me.lblAudio1)
        Me.frComprar.Controls.Add(Me.LocucionVozMini1)
        Me.frComprar.Controls.Add(Me.lblAudio2)
        Me.frComprar.Controls.Add(Me.LocucionVozMini2)
        Me.frComprar.Controls.Add(Me.lblAudio3)
        Me.frComprar.Controls.Add(Me.LocucionVozMini3)
        Me.frComprar.Controls.Add(Me.lblAudio4)
        Me.frComprar.Controls.Add(Me.LocucionVozMini4)
        Me.frComprar.Controls.Add(Me.lblAudio5)
        Me.frComprar.Controls.Add(Me.LocucionVozMini5)
        Me.frComprar.Controls.Add(Me.lblAudio6)
        Me.frComprar.Controls.Add(Me.LocucionVozMini6)
        Me.frComprar.Controls.Add(Me.lblAudio7)
        Me.frComprar.Controls.Add(Me.LocucionVozMini7)
        Me.frComprar.Controls.Add(Me.lblAudio8)
        Me.frComprar.Controls.Add(Me.LocucionVozMini8)
        Me.frComprar.Controls.Add(Me.lblAudio9)
        Me.frComprar.Controls.Add(Me.LocucionVozMini9)
        Me.frComprar.Controls.Add(Me.lblAudio10)
        Me.frComprar.Controls.Add(Me.LocucionVozMini10)
        Me.frComprar.Controls.Add(Me.lblAudio11)
        Me.frComprar.Controls.Add(Me.LocucionVozMini11)
        Me.frComprar.Controls.Add(Me.GroupBox2)
        Me.frComprar.Controls.Add(Me.GroupBox3)
        Me.frComprar.Controls.Add(Me.Button5)
        Me.frComprar.Controls.Add(Me.Button7)
        Me.frComprar.Location = New System.Drawing.Point(0, 80)
        Me.frComprar.Name = "frComprar"
        Me.frComprar.Size = New System.Drawing.Size(1024, 620)
        Me.frComprar.TabIndex = 2
        Me.frComprar.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.frEspera)
        Me.Panel1.Controls.Add(Me.frPromocion_1)
        Me.Panel1.Controls.Add(Me.btCaja)
        Me.Panel1.Controls.Add(Me.btAgenda)
        Me.Panel1.Controls.Add(Me.btStock)
        Me.Panel1.Controls.Add(Me.btListados)
        Me.Panel1.Controls.Add(Me.btMantenimiento)
        Me.Panel1.Controls.Add(Me.btClientesDeuda)
        Me.Panel1.Controls.Add(Me.btBonos)
        Me.Panel1.Controls.Add(Me.btComisiones)
        Me.Panel1.Controls.Add(Me.cmdClinicas)
        Me.Panel1.Controls.Add(Me.cmdHistorialClinico)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.cmdGraficos)
        Me.Panel1.Controls.Add(Me.btSMS)
        Me.Panel1.Controls.Add(Me.cmdEmails)
        Me.Panel1.Controls.Add(Me.cmdWhatsApp)
        Me.Panel1.Controls.Add(Me.bt_controlhorario)
        Me.Panel1.Controls.Add(Me.cmdFacturaE)
        Me.Panel1.Controls.Add(Me.cmdConfiguracion)
        Me.Panel1.Controls.Add(Me.cmd_NivelesAcceso)
        Me.Panel1.Controls.Add(Me.btAcercaDe)
        Me.Panel1.Controls.Add(Me.lblBanner)
        Me.Panel1.Controls.Add(Me.LocucionVoz1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.PanelTPV)
        Me.Panel1.Controls.Add(Me.PanelMelsaRex)
        Me.Panel1.Controls.Add(Me.fr_SeparacionPaneles)
        Me.Panel1.Controls.Add(Me.cmdTipoLicencia)
        Me.Panel1.Controls.Add(Me.cmdSalirTipoLicencia)
        Me.Panel1.Controls.Add(Me.cmdTienda)
        Me.Panel1.Controls.Add(Me.cmdActivarLicencia)
        Me.Panel1.Controls.Add(Me.cmdActivarBasico)
        Me.Panel1.Controls.Add(Me.cmdCondiciones)
        Me.Panel1.Controls.Add(Me.cmdConectarRed)
        Me.Panel1.Controls.Add(Me.SeparacionH2)
        Me.Panel1.Controls.Add(Me.cmdAyuda)
        Me.Panel1.Controls.Add(Me.cmdActualizar)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.cmdAsistencia)
        Me.Panel1.Controls.Add(Me.cmdAsistenteIA)
        Me.Panel1.Controls.Add(Me.imgQrSolver)
        Me.Panel1.Controls.Add(Me.cmd_Salir)
        Me.Panel1.Location = New System.Drawing.Point(0, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1024, 620)
        Me.Panel1.TabIndex = 3
        '
        'SeparacionH1
        '
        Me.SeparacionH1.BackColor = System.Drawing.Color.SteelBlue
        Me.SeparacionH1.Controls.Add(Me.btnAyuda)
        Me.SeparacionH1.Controls.Add(Me.lbldiseñonuevo)
        Me.SeparacionH1.Controls.Add(Me.Bandera)
        Me.SeparacionH1.Controls.Add(Me.lblTitulo)
        Me.SeparacionH1.Controls.Add(Me.lblInfoPrograma)
        Me.SeparacionH1.Controls.Add(Me.lblInfoLicencia)
        Me.SeparacionH1.Controls.Add(Me.lblCaducidadPellarix)
        Me.SeparacionH1.Controls.Add(Me.lblGratuita)
        Me.SeparacionH1.Controls.Add(Me.lblNomUsuario)
        Me.SeparacionH1.Controls.Add(Me.lblTerminal)
        Me.SeparacionH1.Controls.Add(Me.lblIDAzure)
        Me.SeparacionH1.Controls.Add(Me.lblActualizaciones)
        Me.SeparacionH1.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionH1.Name = "SeparacionH1"
        Me.SeparacionH1.Size = New System.Drawing.Size(1024, 80)
        Me.SeparacionH1.TabIndex = 4
        '
        'btnAyuda
        '
        Me.btnAyuda.Location = New System.Drawing.Point(964, 12)
        Me.btnAyuda.Name = "btnAyuda"
        Me.btnAyuda.Size = New System.Drawing.Size(50, 50)
        Me.btnAyuda.TabIndex = 0
        '
        'lbldiseñonuevo
        '
        Me.lbldiseñonuevo.AutoSize = True
        Me.lbldiseñonuevo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbldiseñonuevo.Location = New System.Drawing.Point(320, 34)
        Me.lbldiseñonuevo.Name = "lbldiseñonuevo"
        Me.lbldiseñonuevo.Size = New System.Drawing.Size(86, 15)
        Me.lbldiseñonuevo.TabIndex = 1
        Me.lbldiseñonuevo.Text = "Diseño nuevo"
        '
        'Bandera
        '
        Me.Bandera.Location = New System.Drawing.Point(10, 12)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(48, 32)
        Me.Bandera.TabIndex = 2
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Location = New System.Drawing.Point(70, 6)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(60, 25)
        Me.lblTitulo.TabIndex = 3
        Me.lblTitulo.Text = "TPV"
        '
        'lblInfoPrograma
        '
        Me.lblInfoPrograma.AutoSize = True
        Me.lblInfoPrograma.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfoPrograma.Location = New System.Drawing.Point(72, 34)
        Me.lblInfoPrograma.Name = "lblInfoPrograma"
        Me.lblInfoPrograma.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoPrograma.TabIndex = 4
        '
        'lblInfoLicencia
        '
        Me.lblInfoLicencia.AutoSize = True
        Me.lblInfoLicencia.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfoLicencia.Location = New System.Drawing.Point(72, 56)
        Me.lblInfoLicencia.Name = "lblInfoLicencia"
        Me.lblInfoLicencia.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoLicencia.TabIndex = 5
        '
        'lblCaducidadPellarix
        '
        Me.lblCaducidadPellarix.AutoSize = True
        Me.lblCaducidadPellarix.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCaducidadPellarix.Location = New System.Drawing.Point(320, 56)
        Me.lblCaducidadPellarix.Name = "lblCaducidadPellarix"
        Me.lblCaducidadPellarix.Size = New System.Drawing.Size(0, 15)
        Me.lblCaducidadPellarix.TabIndex = 6
        Me.lblCaducidadPellarix.Visible = False
        '
        'lblGratuita
        '
        Me.lblGratuita.AutoSize = True
        Me.lblGratuita.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblGratuita.Location = New System.Drawing.Point(480, 56)
        Me.lblGratuita.Name = "lblGratuita"
        Me.lblGratuita.Size = New System.Drawing.Size(98, 15)
        Me.lblGratuita.TabIndex = 7
        Me.lblGratuita.Text = "Versión gratuita"
        Me.lblGratuita.Visible = False
        '
        'lblNomUsuario
        '
        Me.lblNomUsuario.AutoSize = True
        Me.lblNomUsuario.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomUsuario.Location = New System.Drawing.Point(620, 8)
        Me.lblNomUsuario.Name = "lblNomUsuario"
        Me.lblNomUsuario.Size = New System.Drawing.Size(0, 15)
        Me.lblNomUsuario.TabIndex = 8
        '
        'lblTerminal
        '
        Me.lblTerminal.AutoSize = True
        Me.lblTerminal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTerminal.Location = New System.Drawing.Point(620, 30)
        Me.lblTerminal.Name = "lblTerminal"
        Me.lblTerminal.Size = New System.Drawing.Size(0, 15)
        Me.lblTerminal.TabIndex = 9
        Me.lblTerminal.Visible = False
        '
        'lblIDAzure
        '
        Me.lblIDAzure.AutoSize = True
        Me.lblIDAzure.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblIDAzure.Location = New System.Drawing.Point(620, 56)
        Me.lblIDAzure.Name = "lblIDAzure"
        Me.lblIDAzure.Size = New System.Drawing.Size(0, 15)
        Me.lblIDAzure.TabIndex = 10
        '
        'lblActualizaciones
        '
        Me.lblActualizaciones.AutoSize = True
        Me.lblActualizaciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblActualizaciones.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblActualizaciones.Location = New System.Drawing.Point(800, 56)
        Me.lblActualizaciones.Name = "lblActualizaciones"
        Me.lblActualizaciones.Size = New System.Drawing.Size(0, 15)
        Me.lblActualizaciones.TabIndex = 11
        '
        'frEspera
        '
        Me.frEspera.BackColor = System.Drawing.Color.White
        Me.frEspera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frEspera.Controls.Add(Me.lblinfo)
        Me.frEspera.Controls.Add(Me.lblFin)
        Me.frEspera.Location = New System.Drawing.Point(180, 150)
        Me.frEspera.Name = "frEspera"
        Me.frEspera.Size = New System.Drawing.Size(340, 100)
        Me.frEspera.TabIndex = 0
        Me.frEspera.Visible = False
        '
        'frPromocion_1
        '
        Me.frPromocion_1.BackColor = System.Drawing.Color.DimGray
        Me.frPromocion_1.Controls.Add(Me.PictureBox1)
        Me.frPromocion_1.Controls.Add(Me.Label4)
        Me.frPromocion_1.Controls.Add(Me.Label14)
        Me.frPromocion_1.Controls.Add(Me.lblDescuento)
        Me.frPromocion_1.Controls.Add(Me.Label11)
        Me.frPromocion_1.Controls.Add(Me.lblHoras)
        Me.frPromocion_1.Controls.Add(Me.Label13)
        Me.frPromocion_1.Controls.Add(Me.Label8)
        Me.frPromocion_1.Controls.Add(Me.lblComprados)
        Me.frPromocion_1.Controls.Add(Me.cmdComprarPromo)
        Me.frPromocion_1.Location = New System.Drawing.Point(700, 140)
        Me.frPromocion_1.Name = "frPromocion_1"
        Me.frPromocion_1.Size = New System.Drawing.Size(314, 200)
        Me.frPromocion_1.TabIndex = 1
        Me.frPromocion_1.Visible = False
        '
        'btCaja
        '
        Me.btCaja.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btCaja.Location = New System.Drawing.Point(10, 10)
        Me.btCaja.Name = "btCaja"
        Me.btCaja.Size = New System.Drawing.Size(160, 70)
        Me.btCaja.TabIndex = 2
        Me.btCaja.Text = "Caja"
        Me.btCaja.UseVisualStyleBackColor = False
        '
        'btAgenda
        '
        Me.btAgenda.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btAgenda.Location = New System.Drawing.Point(180, 10)
        Me.btAgenda.Name = "btAgenda"
        Me.btAgenda.Size = New System.Drawing.Size(160, 70)
        Me.btAgenda.TabIndex = 3
        Me.btAgenda.Text = "Agenda"
        Me.btAgenda.UseVisualStyleBackColor = False
        '
        'btStock
        '
        Me.btStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btStock.Location = New System.Drawing.Point(350, 10)
        Me.btStock.Name = "btStock"
        Me.btStock.Size = New System.Drawing.Size(160, 70)
        Me.btStock.TabIndex = 4
        Me.btStock.Text = "Stock"
        Me.btStock.UseVisualStyleBackColor = False
        '
        'btListados
        '
        Me.btListados.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btListados.Location = New System.Drawing.Point(520, 10)
        Me.btListados.Name = "btListados"
        Me.btListados.Size = New System.Drawing.Size(160, 70)
        Me.btListados.TabIndex = 5
        Me.btListados.Text = "Listados"
        Me.btListados.UseVisualStyleBackColor = False
        '
        'btMantenimiento
        '
        Me.btMantenimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btMantenimiento.Location = New System.Drawing.Point(10, 90)
        Me.btMantenimiento.Name = "btMantenimiento"
        Me.btMantenimiento.Size = New System.Drawing.Size(160, 70)
        Me.btMantenimiento.TabIndex = 6
        Me.btMantenimiento.Text = "Mantenimiento"
        Me.btMantenimiento.UseVisualStyleBackColor = False
        '
        'btClientesDeuda
        '
        Me.btClientesDeuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btClientesDeuda.Location = New System.Drawing.Point(180, 90)
        Me.btClientesDeuda.Name = "btClientesDeuda"
        Me.btClientesDeuda.Size = New System.Drawing.Size(160, 70)
        Me.btClientesDeuda.TabIndex = 7
        Me.btClientesDeuda.Text = "Clientes con deuda"
        Me.btClientesDeuda.UseVisualStyleBackColor = False
        '
        'btBonos
        '
        Me.btBonos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btBonos.Location = New System.Drawing.Point(350, 90)
        Me.btBonos.Name = "btBonos"
        Me.btBonos.Size = New System.Drawing.Size(160, 70)
        Me.btBonos.TabIndex = 8
        Me.btBonos.Text = "Bonos"
        Me.btBonos.UseVisualStyleBackColor = False
        '
        'btComisiones
        '
        Me.btComisiones.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btComisiones.Location = New System.Drawing.Point(520, 90)
        Me.btComisiones.Name = "btComisiones"
        Me.btComisiones.Size = New System.Drawing.Size(160, 70)
        Me.btComisiones.TabIndex = 9
        Me.btComisiones.Text = "Comisiones"
        Me.btComisiones.UseVisualStyleBackColor = False
        '
        'cmdClinicas
        '
        Me.cmdClinicas.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdClinicas.Location = New System.Drawing.Point(10, 170)
        Me.cmdClinicas.Name = "cmdClinicas"
        Me.cmdClinicas.Size = New System.Drawing.Size(160, 70)
        Me.cmdClinicas.TabIndex = 10
        Me.cmdClinicas.Text = "Clínicas"
        Me.cmdClinicas.UseVisualStyleBackColor = False
        '
        'cmdHistorialClinico
        '
        Me.cmdHistorialClinico.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdHistorialClinico.Location = New System.Drawing.Point(180, 170)
        Me.cmdHistorialClinico.Name = "cmdHistorialClinico"
        Me.cmdHistorialClinico.Size = New System.Drawing.Size(160, 70)
        Me.cmdHistorialClinico.TabIndex = 11
        Me.cmdHistorialClinico.Text = "Historial clínico"
        Me.cmdHistorialClinico.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(350, 170)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 70)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "Promociones"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmdGraficos
        '
        Me.cmdGraficos.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdGraficos.Location = New System.Drawing.Point(520, 170)
        Me.cmdGraficos.Name = "cmdGraficos"
        Me.cmdGraficos.Size = New System.Drawing.Size(160, 70)
        Me.cmdGraficos.TabIndex = 13
        Me.cmdGraficos.Text = "Gráficos"
        Me.cmdGraficos.UseVisualStyleBackColor = False
        '
        'btSMS
        '
        Me.btSMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btSMS.Location = New System.Drawing.Point(10, 250)
        Me.btSMS.Name = "btSMS"
        Me.btSMS.Size = New System.Drawing.Size(160, 70)
        Me.btSMS.TabIndex = 14
        Me.btSMS.Text = "SMS"
        Me.btSMS.UseVisualStyleBackColor = False
        '
        'cmdEmails
        '
        Me.cmdEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdEmails.Location = New System.Drawing.Point(180, 250)
        Me.cmdEmails.Name = "cmdEmails"
        Me.cmdEmails.Size = New System.Drawing.Size(160, 70)
        Me.cmdEmails.TabIndex = 15
        Me.cmdEmails.Text = "Correos"
        Me.cmdEmails.UseVisualStyleBackColor = False
        '
        'cmdWhatsApp
        '
        Me.cmdWhatsApp.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdWhatsApp.Location = New System.Drawing.Point(350, 250)
        Me.cmdWhatsApp.Name = "cmdWhatsApp"
        Me.cmdWhatsApp.Size = New System.Drawing.Size(160, 70)
        Me.cmdWhatsApp.TabIndex = 16
        Me.cmdWhatsApp.Text = "WhatsApp"
        Me.cmdWhatsApp.UseVisualStyleBackColor = False
        '
        'bt_controlhorario
        '
        Me.bt_controlhorario.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.bt_controlhorario.Location = New System.Drawing.Point(520, 250)
        Me.bt_controlhorario.Name = "bt_controlhorario"
        Me.bt_controlhorario.Size = New System.Drawing.Size(160, 70)
        Me.bt_controlhorario.TabIndex = 17
        Me.bt_controlhorario.Text = "Control horario"
        Me.bt_controlhorario.UseVisualStyleBackColor = False
        '
        'cmdFacturaE
        '
        Me.cmdFacturaE.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdFacturaE.Location = New System.Drawing.Point(10, 330)
        Me.cmdFacturaE.Name = "cmdFacturaE"
        Me.cmdFacturaE.Size = New System.Drawing.Size(160, 70)
        Me.cmdFacturaE.TabIndex = 18
        Me.cmdFacturaE.Text = "Factura electrónica"
        Me.cmdFacturaE.UseVisualStyleBackColor = False
        '
        'cmdConfiguracion
        '
        Me.cmdConfiguracion.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdConfiguracion.Location = New System.Drawing.Point(180, 330)
        Me.cmdConfiguracion.Name = "cmdConfiguracion"
        Me.cmdConfiguracion.Size = New System.Drawing.Size(160, 70)
        Me.cmdConfiguracion.TabIndex = 19
        Me.cmdConfiguracion.Text = "Configuración"
        Me.cmdConfiguracion.UseVisualStyleBackColor = False
        '
        'cmd_NivelesAcceso
        '
        Me.cmd_NivelesAcceso.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmd_NivelesAcceso.Location = New System.Drawing.Point(350, 330)
        Me.cmd_NivelesAcceso.Name = "cmd_NivelesAcceso"
        Me.cmd_NivelesAcceso.Size = New System.Drawing.Size(160, 70)
        Me.cmd_NivelesAcceso.TabIndex = 20
        Me.cmd_NivelesAcceso.Text = "Niveles de acceso"
        Me.cmd_NivelesAcceso.UseVisualStyleBackColor = False
        '
        'btAcercaDe
        '
        Me.btAcercaDe.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.btAcercaDe.Location = New System.Drawing.Point(520, 330)
        Me.btAcercaDe.Name = "btAcercaDe"
        Me.btAcercaDe.Size = New System.Drawing.Size(160, 70)
        Me.btAcercaDe.TabIndex = 21
        Me.btAcercaDe.Text = "Acerca de"
        Me.btAcercaDe.UseVisualStyleBackColor = False
        '
        'lblBanner
        '
        Me.lblBanner.BackColor = System.Drawing.Color.Transparent
        Me.lblBanner.Location = New System.Drawing.Point(10, 410)
        Me.lblBanner.Name = "lblBanner"
        Me.lblBanner.Size = New System.Drawing.Size(670, 24)
        Me.lblBanner.TabIndex = 22
        Me.lblBanner.Tag = "0"
        Me.lblBanner.Visible = False
        '
        'LocucionVoz1
        '
        Me.LocucionVoz1.AudiosBotonAyuda = ""
        Me.LocucionVoz1.AudiosNomPrograma = "GestPro - Terminal"
        Me.LocucionVoz1.AudiosTipoProgramaAyuda = "Terminal, Manejo de Sistema"
        Me.LocucionVoz1.CambiarTextoBoton = "cerrar ventana|Cerrar manual|Ver y escuchar presentación"
        Me.LocucionVoz1.IdAudio = ""
        Me.LocucionVoz1.Location = New System.Drawing.Point(10, 445)
        Me.LocucionVoz1.Name = "LocucionVoz1"
        Me.LocucionVoz1.Size = New System.Drawing.Size(240, 50)
        Me.LocucionVoz1.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ct_Drogueria)
        Me.GroupBox1.Controls.Add(Me.ct_tpvTallaColor)
        Me.GroupBox1.Controls.Add(Me.ct_tpvPeluqueria)
        Me.GroupBox1.Controls.Add(Me.ct_tpvEstetica)
        Me.GroupBox1.Controls.Add(Me.ct_tpvPanaderia)
        Me.GroupBox1.Controls.Add(Me.ct_tpvClinicas)
        Me.GroupBox1.Controls.Add(Me.ct_tpvSupermercados)
        Me.GroupBox1.Controls.Add(Me.ct_tpvZapateria)
        Me.GroupBox1.Controls.Add(Me.ct_TpvPasteleria)
        Me.GroupBox1.Controls.Add(Me.ct_TpvPerfumeria)
        Me.GroupBox1.Controls.Add(Me.ct_TpvCanina)
        Me.GroupBox1.Controls.Add(Me.ct_tpvJoyerias)
        Me.GroupBox1.Location = New System.Drawing.Point(260, 440)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 95)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'PanelTPV
        '
        Me.PanelTPV.BackColor = System.Drawing.Color.DarkGray
        Me.PanelTPV.Controls.Add(Me.Label1)
        Me.PanelTPV.Controls.Add(Me.Label2)
        Me.PanelTPV.Controls.Add(Me.Label3)
        Me.PanelTPV.Controls.Add(Me.Label5)
        Me.PanelTPV.Controls.Add(Me.Label6)
        Me.PanelTPV.Location = New System.Drawing.Point(700, 10)
        Me.PanelTPV.Name = "PanelTPV"
        Me.PanelTPV.Size = New System.Drawing.Size(314, 110)
        Me.PanelTPV.TabIndex = 25
        '
        'PanelMelsaRex
        '
        Me.PanelMelsaRex.BackColor = System.Drawing.Color.DarkGray
        Me.PanelMelsaRex.Controls.Add(Me.PanelPellarixSoft)
        Me.PanelMelsaRex.Location = New System.Drawing.Point(700, 10)
        Me.PanelMelsaRex.Name = "PanelMelsaRex"
        Me.PanelMelsaRex.Size = New System.Drawing.Size(314, 110)
        Me.PanelMelsaRex.TabIndex = 26
        Me.PanelMelsaRex.Visible = False
        '
        'fr_SeparacionPaneles
        '
        Me.fr_SeparacionPaneles.BackColor = System.Drawing.Color.Silver
        Me.fr_SeparacionPaneles.Location = New System.Drawing.Point(700, 126)
        Me.fr_SeparacionPaneles.Name = "fr_SeparacionPaneles"
        Me.fr_SeparacionPaneles.Size = New System.Drawing.Size(314, 3)
        Me.fr_SeparacionPaneles.TabIndex = 27
        '
        'cmdTipoLicencia
        '
        Me.cmdTipoLicencia.BackColor = System.Drawing.Color.White
        Me.cmdTipoLicencia.Location = New System.Drawing.Point(700, 140)
        Me.cmdTipoLicencia.Name = "cmdTipoLicencia"
        Me.cmdTipoLicencia.Size = New System.Drawing.Size(154, 40)
        Me.cmdTipoLicencia.TabIndex = 28
        Me.cmdTipoLicencia.Text = "Tipo de licencia"
        Me.cmdTipoLicencia.UseVisualStyleBackColor = False
        '
        'cmdTienda
        '
        Me.cmdTienda.BackColor = System.Drawing.Color.White
        Me.cmdTienda.Location = New System.Drawing.Point(700, 186)
        Me.cmdTienda.Name = "cmdTienda"
        Me.cmdTienda.Size = New System.Drawing.Size(314, 40)
        Me.cmdTienda.TabIndex = 29
        Me.cmdTienda.Text = "Tienda"
        Me.cmdTienda.UseVisualStyleBackColor = False
        '
        'cmdActivarLicencia
        '
        Me.cmdActivarLicencia.BackColor = System.Drawing.Color.White
        Me.cmdActivarLicencia.Location = New System.Drawing.Point(700, 232)
        Me.cmdActivarLicencia.Name = "cmdActivarLicencia"
        Me.cmdActivarLicencia.Size = New System.Drawing.Size(314, 40)
        Me.cmdActivarLicencia.TabIndex = 30
        Me.cmdActivarLicencia.Text = "Activar licencia"
        Me.cmdActivarLicencia.UseVisualStyleBackColor = False
        '
        'cmdActivarBasico
        '
        Me.cmdActivarBasico.BackColor = System.Drawing.Color.White
        Me.cmdActivarBasico.Location = New System.Drawing.Point(700, 278)
        Me.cmdActivarBasico.Name = "cmdActivarBasico"
        Me.cmdActivarBasico.Size = New System.Drawing.Size(314, 40)
        Me.cmdActivarBasico.TabIndex = 31
        Me.cmdActivarBasico.Text = "Activar versión básica"
        Me.cmdActivarBasico.UseVisualStyleBackColor = False
        Me.cmdActivarBasico.Visible = False
        '
        'cmdCondiciones
        '
        Me.cmdCondiciones.BackColor = System.Drawing.Color.White
        Me.cmdCondiciones.Location = New System.Drawing.Point(700, 324)
        Me.cmdCondiciones.Name = "cmdCondiciones"
        Me.cmdCondiciones.Size = New System.Drawing.Size(314, 40)
        Me.cmdCondiciones.TabIndex = 32
        Me.cmdCondiciones.Text = "Condiciones de uso"
        Me.cmdCondiciones.UseVisualStyleBackColor = False
        '
        'cmdConectarRed
        '
        Me.cmdConectarRed.BackColor = System.Drawing.Color.White
        Me.cmdConectarRed.Location = New System.Drawing.Point(700, 370)
        Me.cmdConectarRed.Name = "cmdConectarRed"
        Me.cmdConectarRed.Size = New System.Drawing.Size(314, 40)
        Me.cmdConectarRed.TabIndex = 33
        Me.cmdConectarRed.Text = "Conectar en red"
        Me.cmdConectarRed.UseVisualStyleBackColor = False
        '
        'SeparacionH2
        '
        Me.SeparacionH2.BackColor = System.Drawing.Color.Silver
        Me.SeparacionH2.Location = New System.Drawing.Point(10, 540)
        Me.SeparacionH2.Name = "SeparacionH2"
        Me.SeparacionH2.Size = New System.Drawing.Size(1004, 3)
        Me.SeparacionH2.TabIndex = 34
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.Location = New System.Drawing.Point(10, 550)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(120, 60)
        Me.cmdAyuda.TabIndex = 35
        Me.cmdAyuda.Text = "Ayuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmdActualizar
        '
        Me.cmdActualizar.BackColor = System.Drawing.Color.White
        Me.cmdActualizar.Location = New System.Drawing.Point(140, 550)
        Me.cmdActualizar.Name = "cmdActualizar"
        Me.cmdActualizar.Size = New System.Drawing.Size(120, 60)
        Me.cmdActualizar.TabIndex = 36
        Me.cmdActualizar.Text = "Actualizar"
        Me.cmdActualizar.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Pink
        Me.Button1.Location = New System.Drawing.Point(270, 550)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 60)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Soporte"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdAsistencia
        '
        Me.cmdAsistencia.BackColor = System.Drawing.Color.White
        Me.cmdAsistencia.Location = New System.Drawing.Point(400, 550)
        Me.cmdAsistencia.Name = "cmdAsistencia"
        Me.cmdAsistencia.Size = New System.Drawing.Size(120, 60)
        Me.cmdAsistencia.TabIndex = 38
        Me.cmdAsistencia.Text = "Asistencia remota"
        Me.cmdAsistencia.UseVisualStyleBackColor = False
        '
        'cmdAsistenteIA
        '
        Me.cmdAsistenteIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.cmdAsistenteIA.Location = New System.Drawing.Point(530, 550)
        Me.cmdAsistenteIA.Name = "cmdAsistenteIA"
        Me.cmdAsistenteIA.Size = New System.Drawing.Size(120, 60)
        Me.cmdAsistenteIA.TabIndex = 39
        Me.cmdAsistenteIA.Text = "Asistente IA"
        Me.cmdAsistenteIA.UseVisualStyleBackColor = False
        '
        'imgQrSolver
        '
        Me.imgQrSolver.BackColor = System.Drawing.Color.White
        Me.imgQrSolver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.imgQrSolver.Location = New System.Drawing.Point(834, 550)
        Me.imgQrSolver.Name = "imgQrSolver"
        Me.imgQrSolver.Size = New System.Drawing.Size(60, 60)
        Me.imgQrSolver.TabIndex = 40
        Me.imgQrSolver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgQrSolver.TabStop = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.Location = New System.Drawing.Point(904, 550)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(110, 60)
        Me.cmd_Salir.TabIndex = 41
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'lblinfo
        '
        Me.lblinfo.Location = New System.Drawing.Point(10, 20)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(318, 24)
        Me.lblinfo.TabIndex = 0
        Me.lblinfo.Text = "Espere, por favor..."
        Me.lblinfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFin
        '
        Me.lblFin.Location = New System.Drawing.Point(10, 56)
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Size = New System.Drawing.Size(318, 24)
        Me.lblFin.TabIndex = 1
        Me.lblFin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(70, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 15)
        Me.Label4.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(70, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 15)
        Me.Label14.TabIndex = 2
        '
        'lblDescuento
        '
        Me.lblDescuento.AutoSize = True
        Me.lblDescuento.Font = New System.Drawing.Font("Segoe UI", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescuento.ForeColor = System.Drawing.Color.White
        Me.lblDescuento.Location = New System.Drawing.Point(70, 52)
        Me.lblDescuento.Name = "lblDescuento"
        Me.lblDescuento.Size = New System.Drawing.Size(0, 32)
        Me.lblDescuento.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(10, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 15)
        Me.Label11.TabIndex = 4
        '
        'lblHoras
        '
        Me.lblHoras.AutoSize = True
        Me.lblHoras.ForeColor = System.Drawing.Color.White
        Me.lblHoras.Location = New System.Drawing.Point(10, 114)
        Me.lblHoras.Name = "lblHoras"
        Me.lblHoras.Size = New System.Drawing.Size(0, 15)
        Me.lblHoras.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(10, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(0, 15)
        Me.Label13.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(160, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 15)
        Me.Label8.TabIndex = 7
        '
        'lblComprados
        '
        Me.lblComprados.AutoSize = True
        Me.lblComprados.ForeColor = System.Drawing.Color.White
        Me.lblComprados.Location = New System.Drawing.Point(160, 114)
        Me.lblComprados.Name = "lblComprados"
        Me.lblComprados.Size = New System.Drawing.Size(0, 15)
        Me.lblComprados.TabIndex = 8
        '
        'cmdComprarPromo
        '
        Me.cmdComprarPromo.BackColor = System.Drawing.Color.LimeGreen
        Me.cmdComprarPromo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdComprarPromo.Location = New System.Drawing.Point(194, 150)
        Me.cmdComprarPromo.Name = "cmdComprarPromo"
        Me.cmdComprarPromo.Size = New System.Drawing.Size(110, 40)
        Me.cmdComprarPromo.TabIndex = 9
        Me.cmdComprarPromo.Tag = "0"
        Me.cmdComprarPromo.Text = "Comprar"
        Me.cmdComprarPromo.UseVisualStyleBackColor = False
        '
        'ct_Drogueria
        '
        Me.ct_Drogueria.Location = New System.Drawing.Point(8, 16)
        Me.ct_Drogueria.Name = "ct_Drogueria"
        Me.ct_Drogueria.Size = New System.Drawing.Size(100, 20)
        Me.ct_Drogueria.TabIndex = 0
        Me.ct_Drogueria.ReadOnly = True
        Me.ct_Drogueria.Text = "Droguería"
        '
        'ct_tpvTallaColor
        '
        Me.ct_tpvTallaColor.Location = New System.Drawing.Point(112, 16)
        Me.ct_tpvTallaColor.Name = "ct_tpvTallaColor"
        Me.ct_tpvTallaColor.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvTallaColor.TabIndex = 1
        Me.ct_tpvTallaColor.ReadOnly = True
        Me.ct_tpvTallaColor.Text = "Talla y color"
        '
        'ct_tpvPeluqueria
        '
        Me.ct_tpvPeluqueria.Location = New System.Drawing.Point(216, 16)
        Me.ct_tpvPeluqueria.Name = "ct_tpvPeluqueria"
        Me.ct_tpvPeluqueria.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvPeluqueria.TabIndex = 2
        Me.ct_tpvPeluqueria.ReadOnly = True
        Me.ct_tpvPeluqueria.Text = "Peluquería"
        '
        'ct_tpvEstetica
        '
        Me.ct_tpvEstetica.Location = New System.Drawing.Point(320, 16)
        Me.ct_tpvEstetica.Name = "ct_tpvEstetica"
        Me.ct_tpvEstetica.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvEstetica.TabIndex = 3
        Me.ct_tpvEstetica.ReadOnly = True
        Me.ct_tpvEstetica.Text = "Estética"
        '
        'ct_tpvPanaderia
        '
        Me.ct_tpvPanaderia.Location = New System.Drawing.Point(8, 41)
        Me.ct_tpvPanaderia.Name = "ct_tpvPanaderia"
        Me.ct_tpvPanaderia.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvPanaderia.TabIndex = 4
        Me.ct_tpvPanaderia.ReadOnly = True
        Me.ct_tpvPanaderia.Text = "Panadería"
        '
        'ct_tpvClinicas
        '
        Me.ct_tpvClinicas.Location = New System.Drawing.Point(112, 41)
        Me.ct_tpvClinicas.Name = "ct_tpvClinicas"
        Me.ct_tpvClinicas.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvClinicas.TabIndex = 5
        Me.ct_tpvClinicas.ReadOnly = True
        Me.ct_tpvClinicas.Text = "Clínicas"
        '
        'ct_tpvSupermercados
        '
        Me.ct_tpvSupermercados.Location = New System.Drawing.Point(216, 41)
        Me.ct_tpvSupermercados.Name = "ct_tpvSupermercados"
        Me.ct_tpvSupermercados.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvSupermercados.TabIndex = 6
        Me.ct_tpvSupermercados.ReadOnly = True
        Me.ct_tpvSupermercados.Text = "Supermercados"
        '
        'ct_tpvZapateria
        '
        Me.ct_tpvZapateria.Location = New System.Drawing.Point(320, 41)
        Me.ct_tpvZapateria.Name = "ct_tpvZapateria"
        Me.ct_tpvZapateria.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvZapateria.TabIndex = 7
        Me.ct_tpvZapateria.ReadOnly = True
        Me.ct_tpvZapateria.Text = "Zapatería"
        '
        'ct_TpvPasteleria
        '
        Me.ct_TpvPasteleria.Location = New System.Drawing.Point(8, 66)
        Me.ct_TpvPasteleria.Name = "ct_TpvPasteleria"
        Me.ct_TpvPasteleria.Size = New System.Drawing.Size(100, 20)
        Me.ct_TpvPasteleria.TabIndex = 8
        Me.ct_TpvPasteleria.ReadOnly = True
        Me.ct_TpvPasteleria.Text = "Pastelería"
        '
        'ct_TpvPerfumeria
        '
        Me.ct_TpvPerfumeria.Location = New System.Drawing.Point(112, 66)
        Me.ct_TpvPerfumeria.Name = "ct_TpvPerfumeria"
        Me.ct_TpvPerfumeria.Size = New System.Drawing.Size(100, 20)
        Me.ct_TpvPerfumeria.TabIndex = 9
        Me.ct_TpvPerfumeria.ReadOnly = True
        Me.ct_TpvPerfumeria.Text = "Perfumería"
        '
        'ct_TpvCanina
        '
        Me.ct_TpvCanina.Location = New System.Drawing.Point(216, 66)
        Me.ct_TpvCanina.Name = "ct_TpvCanina"
        Me.ct_TpvCanina.Size = New System.Drawing.Size(100, 20)
        Me.ct_TpvCanina.TabIndex = 10
        Me.ct_TpvCanina.ReadOnly = True
        Me.ct_TpvCanina.Text = "Canina"
        '
        'ct_tpvJoyerias
        '
        Me.ct_tpvJoyerias.Location = New System.Drawing.Point(320, 66)
        Me.ct_tpvJoyerias.Name = "ct_tpvJoyerias"
        Me.ct_tpvJoyerias.Size = New System.Drawing.Size(100, 20)
        Me.ct_tpvJoyerias.TabIndex = 11
        Me.ct_tpvJoyerias.ReadOnly = True
        Me.ct_tpvJoyerias.Text = "Joyerías"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 20)
        Me.Label1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 15)
        Me.Label2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(10, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 15)
        Me.Label3.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(10, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 15)
        Me.Label5.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(10, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 15)
        Me.Label6.TabIndex = 4
        '
        'PanelPellarixSoft
        '
        Me.PanelPellarixSoft.Controls.Add(Me.Label15)
        Me.PanelPellarixSoft.Controls.Add(Me.lblNomComercialGS)
        Me.PanelPellarixSoft.Controls.Add(Me.Label17)
        Me.PanelPellarixSoft.Controls.Add(Me.Label18)
        Me.PanelPellarixSoft.Controls.Add(Me.Label19)
        Me.PanelPellarixSoft.Location = New System.Drawing.Point(0, 0)
        Me.PanelPellarixSoft.Name = "PanelPellarixSoft"
        Me.PanelPellarixSoft.Size = New System.Drawing.Size(314, 110)
        Me.PanelPellarixSoft.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Location = New System.Drawing.Point(10, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(0, 15)
        Me.Label15.TabIndex = 0
        '
        'lblNomComercialGS
        '
        Me.lblNomComercialGS.AutoSize = True
        Me.lblNomComercialGS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomComercialGS.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomComercialGS.Location = New System.Drawing.Point(10, 26)
        Me.lblNomComercialGS.Name = "lblNomComercialGS"
        Me.lblNomComercialGS.Size = New System.Drawing.Size(0, 20)
        Me.lblNomComercialGS.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Location = New System.Drawing.Point(10, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 15)
        Me.Label17.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Location = New System.Drawing.Point(10, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 15)
        Me.Label18.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Location = New System.Drawing.Point(10, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 15)
        Me.Label19.TabIndex = 4
        '
        'lblTipoLicencia
        '
        Me.lblTipoLicencia.AutoSize = True
        Me.lblTipoLicencia.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoLicencia.Location = New System.Drawing.Point(20, 12)
        Me.lblTipoLicencia.Name = "lblTipoLicencia"
        Me.lblTipoLicencia.Size = New System.Drawing.Size(0, 25)
        Me.lblTipoLicencia.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(504, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 15)
        Me.Label9.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(664, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(0, 15)
        Me.Label10.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(824, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 15)
        Me.Label12.TabIndex = 3
        '
        'gridTiposLicencia
        '
        Me.gridTiposLicencia.AllowUserToAddRows = False
        Me.gridTiposLicencia.AllowUserToDeleteRows = False
        Me.gridTiposLicencia.BackgroundColor = System.Drawing.Color.White
        Me.gridTiposLicencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridTiposLicencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.gridTiposLicencia.Location = New System.Drawing.Point(20, 75)
        Me.gridTiposLicencia.Name = "gridTiposLicencia"
        Me.gridTiposLicencia.ReadOnly = True
        Me.gridTiposLicencia.RowHeadersVisible = False
        Me.gridTiposLicencia.Size = New System.Drawing.Size(984, 470)
        Me.gridTiposLicencia.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Características"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 480
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Básico"
        ' frm_PrincipalTPV.TiposLicencia.vb looks this column up by the name 1anobasico.
        Me.DataGridViewTextBoxColumn2.Name = "1anobasico"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 160
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PG"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 160
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Completo"
        ' frm_PrincipalTPV.TiposLicencia.vb looks this column up by the name 1anocompleto.
        Me.DataGridViewTextBoxColumn4.Name = "1anocompleto"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 160
        '
        'cmdPasarBasico
        '
        Me.cmdPasarBasico.BackColor = System.Drawing.Color.White
        Me.cmdPasarBasico.Location = New System.Drawing.Point(20, 555)
        Me.cmdPasarBasico.Name = "cmdPasarBasico"
        Me.cmdPasarBasico.Size = New System.Drawing.Size(220, 45)
        Me.cmdPasarBasico.TabIndex = 5
        Me.cmdPasarBasico.Text = "Pasar a versión básica"
        Me.cmdPasarBasico.UseVisualStyleBackColor = False
        Me.cmdPasarBasico.Visible = False
        '
        'cmdSalirTipoLicencia
        '
        Me.cmdSalirTipoLicencia.BackColor = System.Drawing.Color.White
        Me.cmdSalirTipoLicencia.Location = New System.Drawing.Point(860, 140)
        Me.cmdSalirTipoLicencia.Name = "cmdSalirTipoLicencia"
        Me.cmdSalirTipoLicencia.Size = New System.Drawing.Size(154, 40)
        Me.cmdSalirTipoLicencia.TabIndex = 29
        Me.cmdSalirTipoLicencia.Text = "Tabla de licencias"
        Me.cmdSalirTipoLicencia.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(20, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(480, 30)
        Me.Label22.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(20, 60)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(480, 30)
        Me.Label23.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(20, 100)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(480, 30)
        Me.Label24.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(20, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(480, 30)
        Me.Label25.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(20, 180)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(480, 30)
        Me.Label26.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(20, 220)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(480, 30)
        Me.Label27.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(520, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(480, 30)
        Me.Label28.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(520, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(480, 30)
        Me.Label29.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(520, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(480, 30)
        Me.Label30.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(520, 140)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(480, 30)
        Me.Label31.TabIndex = 9
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(520, 180)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(480, 30)
        Me.Label32.TabIndex = 10
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(520, 220)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(480, 30)
        Me.Label33.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(884, 555)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 45)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 15)
        Me.Label7.TabIndex = 0
        '
        'lblAudio1
        '
        Me.lblAudio1.Location = New System.Drawing.Point(20, 60)
        Me.lblAudio1.Name = "lblAudio1"
        Me.lblAudio1.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio1.TabIndex = 1
        Me.lblAudio1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini1
        '
        Me.LocucionVozMini1.AudiosBotonAyuda = ""
        Me.LocucionVozMini1.AudiosNomPrograma = ""
        Me.LocucionVozMini1.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini1.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini1.IdAudio = "21"
        Me.LocucionVozMini1.Location = New System.Drawing.Point(425, 60)
        Me.LocucionVozMini1.Name = "LocucionVozMini1"
        Me.LocucionVozMini1.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini1.TabIndex = 2
        Me.LocucionVozMini1.Tag = "4"
        '
        'lblAudio2
        '
        Me.lblAudio2.Location = New System.Drawing.Point(20, 102)
        Me.lblAudio2.Name = "lblAudio2"
        Me.lblAudio2.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio2.TabIndex = 3
        Me.lblAudio2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini2
        '
        Me.LocucionVozMini2.AudiosBotonAyuda = ""
        Me.LocucionVozMini2.AudiosNomPrograma = ""
        Me.LocucionVozMini2.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini2.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini2.IdAudio = "22"
        Me.LocucionVozMini2.Location = New System.Drawing.Point(425, 102)
        Me.LocucionVozMini2.Name = "LocucionVozMini2"
        Me.LocucionVozMini2.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini2.TabIndex = 4
        Me.LocucionVozMini2.Tag = "4"
        '
        'lblAudio3
        '
        Me.lblAudio3.Location = New System.Drawing.Point(20, 144)
        Me.lblAudio3.Name = "lblAudio3"
        Me.lblAudio3.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio3.TabIndex = 5
        Me.lblAudio3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini3
        '
        Me.LocucionVozMini3.AudiosBotonAyuda = ""
        Me.LocucionVozMini3.AudiosNomPrograma = ""
        Me.LocucionVozMini3.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini3.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini3.IdAudio = "23"
        Me.LocucionVozMini3.Location = New System.Drawing.Point(425, 144)
        Me.LocucionVozMini3.Name = "LocucionVozMini3"
        Me.LocucionVozMini3.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini3.TabIndex = 6
        Me.LocucionVozMini3.Tag = "4"
        '
        'lblAudio4
        '
        Me.lblAudio4.Location = New System.Drawing.Point(20, 186)
        Me.lblAudio4.Name = "lblAudio4"
        Me.lblAudio4.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio4.TabIndex = 7
        Me.lblAudio4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini4
        '
        Me.LocucionVozMini4.AudiosBotonAyuda = ""
        Me.LocucionVozMini4.AudiosNomPrograma = ""
        Me.LocucionVozMini4.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini4.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini4.IdAudio = "24"
        Me.LocucionVozMini4.Location = New System.Drawing.Point(425, 186)
        Me.LocucionVozMini4.Name = "LocucionVozMini4"
        Me.LocucionVozMini4.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini4.TabIndex = 8
        Me.LocucionVozMini4.Tag = "4"
        '
        'lblAudio5
        '
        Me.lblAudio5.Location = New System.Drawing.Point(20, 228)
        Me.lblAudio5.Name = "lblAudio5"
        Me.lblAudio5.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio5.TabIndex = 9
        Me.lblAudio5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini5
        '
        Me.LocucionVozMini5.AudiosBotonAyuda = ""
        Me.LocucionVozMini5.AudiosNomPrograma = ""
        Me.LocucionVozMini5.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini5.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini5.IdAudio = "25"
        Me.LocucionVozMini5.Location = New System.Drawing.Point(425, 228)
        Me.LocucionVozMini5.Name = "LocucionVozMini5"
        Me.LocucionVozMini5.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini5.TabIndex = 10
        Me.LocucionVozMini5.Tag = "4"
        '
        'lblAudio6
        '
        Me.lblAudio6.Location = New System.Drawing.Point(20, 270)
        Me.lblAudio6.Name = "lblAudio6"
        Me.lblAudio6.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio6.TabIndex = 11
        Me.lblAudio6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini6
        '
        Me.LocucionVozMini6.AudiosBotonAyuda = ""
        Me.LocucionVozMini6.AudiosNomPrograma = ""
        Me.LocucionVozMini6.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini6.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini6.IdAudio = "26"
        Me.LocucionVozMini6.Location = New System.Drawing.Point(425, 270)
        Me.LocucionVozMini6.Name = "LocucionVozMini6"
        Me.LocucionVozMini6.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini6.TabIndex = 12
        Me.LocucionVozMini6.Tag = "4"
        '
        'lblAudio7
        '
        Me.lblAudio7.Location = New System.Drawing.Point(20, 312)
        Me.lblAudio7.Name = "lblAudio7"
        Me.lblAudio7.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio7.TabIndex = 13
        Me.lblAudio7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini7
        '
        Me.LocucionVozMini7.AudiosBotonAyuda = ""
        Me.LocucionVozMini7.AudiosNomPrograma = ""
        Me.LocucionVozMini7.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini7.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini7.IdAudio = "27"
        Me.LocucionVozMini7.Location = New System.Drawing.Point(425, 312)
        Me.LocucionVozMini7.Name = "LocucionVozMini7"
        Me.LocucionVozMini7.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini7.TabIndex = 14
        Me.LocucionVozMini7.Tag = "4"
        '
        'lblAudio8
        '
        Me.lblAudio8.Location = New System.Drawing.Point(20, 354)
        Me.lblAudio8.Name = "lblAudio8"
        Me.lblAudio8.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio8.TabIndex = 15
        Me.lblAudio8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini8
        '
        Me.LocucionVozMini8.AudiosBotonAyuda = ""
        Me.LocucionVozMini8.AudiosNomPrograma = ""
        Me.LocucionVozMini8.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini8.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini8.IdAudio = "28"
        Me.LocucionVozMini8.Location = New System.Drawing.Point(425, 354)
        Me.LocucionVozMini8.Name = "LocucionVozMini8"
        Me.LocucionVozMini8.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini8.TabIndex = 16
        Me.LocucionVozMini8.Tag = "4"
        '
        'lblAudio9
        '
        Me.lblAudio9.Location = New System.Drawing.Point(20, 396)
        Me.lblAudio9.Name = "lblAudio9"
        Me.lblAudio9.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio9.TabIndex = 17
        Me.lblAudio9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini9
        '
        Me.LocucionVozMini9.AudiosBotonAyuda = ""
        Me.LocucionVozMini9.AudiosNomPrograma = ""
        Me.LocucionVozMini9.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini9.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini9.IdAudio = "29"
        Me.LocucionVozMini9.Location = New System.Drawing.Point(425, 396)
        Me.LocucionVozMini9.Name = "LocucionVozMini9"
        Me.LocucionVozMini9.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini9.TabIndex = 18
        Me.LocucionVozMini9.Tag = "4"
        '
        'lblAudio10
        '
        Me.lblAudio10.Location = New System.Drawing.Point(20, 438)
        Me.lblAudio10.Name = "lblAudio10"
        Me.lblAudio10.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio10.TabIndex = 19
        Me.lblAudio10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini10
        '
        Me.LocucionVozMini10.AudiosBotonAyuda = ""
        Me.LocucionVozMini10.AudiosNomPrograma = ""
        Me.LocucionVozMini10.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini10.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini10.IdAudio = "30"
        Me.LocucionVozMini10.Location = New System.Drawing.Point(425, 438)
        Me.LocucionVozMini10.Name = "LocucionVozMini10"
        Me.LocucionVozMini10.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini10.TabIndex = 20
        Me.LocucionVozMini10.Tag = "4"
        '
        'lblAudio11
        '
        Me.lblAudio11.Location = New System.Drawing.Point(20, 480)
        Me.lblAudio11.Name = "lblAudio11"
        Me.lblAudio11.Size = New System.Drawing.Size(400, 30)
        Me.lblAudio11.TabIndex = 21
        Me.lblAudio11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LocucionVozMini11
        '
        Me.LocucionVozMini11.AudiosBotonAyuda = ""
        Me.LocucionVozMini11.AudiosNomPrograma = ""
        Me.LocucionVozMini11.AudiosTipoProgramaAyuda = ""
        Me.LocucionVozMini11.ColorFondoBoton = System.Drawing.Color.Yellow
        Me.LocucionVozMini11.IdAudio = "31"
        Me.LocucionVozMini11.Location = New System.Drawing.Point(425, 480)
        Me.LocucionVozMini11.Name = "LocucionVozMini11"
        Me.LocucionVozMini11.Size = New System.Drawing.Size(40, 30)
        Me.LocucionVozMini11.TabIndex = 22
        Me.LocucionVozMini11.Tag = "4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 490)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Location = New System.Drawing.Point(520, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(494, 200)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 15)
        Me.Label45.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 55)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(0, 15)
        Me.Label46.TabIndex = 1
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(10, 100)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(200, 45)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Ayuda en línea"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(744, 555)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 45)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Volver"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(884, 555)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 45)
        Me.Button7.TabIndex = 26
        Me.Button7.Text = "Cerrar"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'tmrResaltoTipoLicencia
        '
        Me.tmrResaltoTipoLicencia.Interval = 500
        '
        'tmrResaltoBasico
        '
        Me.tmrResaltoBasico.Interval = 500
        '
        'tmr_Promo_1
        '
        Me.tmr_Promo_1.Interval = 1
        '
        'tmr_Promo_Mov
        '
        Me.tmr_Promo_Mov.Interval = 20
        '
        'TmrBanner
        '
        Me.TmrBanner.Interval = 2000
        '
        'tmrEspera
        '
        Me.tmrEspera.Interval = 1000
        '
        'frm_PrincipalTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.frTipoLicencia)
        Me.Controls.Add(Me.frTipoLicenciaPellarix)
        Me.Controls.Add(Me.frComprar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SeparacionH1)
        Me.Name = "frm_PrincipalTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TPV"
        Me.frTipoLicencia.ResumeLayout(False)
        Me.frTipoLicencia.PerformLayout()
        Me.frTipoLicenciaPellarix.ResumeLayout(False)
        Me.frComprar.ResumeLayout(False)
        Me.frComprar.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SeparacionH1.ResumeLayout(False)
        Me.SeparacionH1.PerformLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEspera.ResumeLayout(False)
        Me.frPromocion_1.ResumeLayout(False)
        Me.frPromocion_1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelTPV.ResumeLayout(False)
        Me.PanelTPV.PerformLayout()
        Me.PanelMelsaRex.ResumeLayout(False)
        CType(Me.imgQrSolver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPellarixSoft.ResumeLayout(False)
        Me.PanelPellarixSoft.PerformLayout()
        CType(Me.gridTiposLicencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace

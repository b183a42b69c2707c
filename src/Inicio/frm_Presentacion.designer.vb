Namespace Inicio
Partial Class frm_Presentacion
    Inherits System.Windows.Forms.Form

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Public WithEvents frConfInicial As System.Windows.Forms.Panel
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents lblPais As System.Windows.Forms.Label
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents lblSitioDescarga As System.Windows.Forms.Label
    Public WithEvents txtOtrasDescargas As System.Windows.Forms.TextBox
    Public WithEvents optOtrasDescargas As System.Windows.Forms.RadioButton
    Public WithEvents cbSitioDescarga As System.Windows.Forms.ComboBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmdAceptar As System.Windows.Forms.Button
    Public WithEvents panelBanderas As PanelTactil.PanelTactil
    Public WithEvents txt_Email As System.Windows.Forms.TextBox
    Public WithEvents picBanderaSel As System.Windows.Forms.PictureBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents opt2Dec As System.Windows.Forms.RadioButton
    Public WithEvents opt0Dec As System.Windows.Forms.RadioButton
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txtImpuesto As System.Windows.Forms.TextBox
    Public WithEvents cbImpuesto As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents cbMoneda As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txt_Pais As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txt_Nombre As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblTipoPrograma As System.Windows.Forms.Label
    Public WithEvents frIdioma As System.Windows.Forms.Panel
    Public WithEvents cbIdioma As System.Windows.Forms.ComboBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents cmdContinuar As System.Windows.Forms.Button
    Public WithEvents frImagenesMarquesina As System.Windows.Forms.Panel
    Public WithEvents pic2 As System.Windows.Forms.PictureBox
    Public WithEvents pic1 As System.Windows.Forms.PictureBox
    Public WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Public WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Public WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Public WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Public WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Public WithEvents tmrMovMarquesina As System.Windows.Forms.Timer
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Presentacion))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.frConfInicial = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPais = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblSitioDescarga = New System.Windows.Forms.Label()
        Me.txtOtrasDescargas = New System.Windows.Forms.TextBox()
        Me.optOtrasDescargas = New System.Windows.Forms.RadioButton()
        Me.cbSitioDescarga = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.panelBanderas = New PanelTactil.PanelTactil()
        Me.txt_Email = New System.Windows.Forms.TextBox()
        Me.picBanderaSel = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.opt2Dec = New System.Windows.Forms.RadioButton()
        Me.opt0Dec = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtImpuesto = New System.Windows.Forms.TextBox()
        Me.cbImpuesto = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbMoneda = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Pais = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Nombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTipoPrograma = New System.Windows.Forms.Label()
        Me.frIdioma = New System.Windows.Forms.Panel()
        Me.cbIdioma = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdContinuar = New System.Windows.Forms.Button()
        Me.frImagenesMarquesina = New System.Windows.Forms.Panel()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.tmrMovMarquesina = New System.Windows.Forms.Timer(Me._components)
        Me.fr_cabecera.SuspendLayout()
        Me.frHijo.SuspendLayout()
        Me.frConfInicial.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.picBanderaSel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frIdioma.SuspendLayout()
        Me.frImagenesMarquesina.SuspendLayout()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fr_cabecera.Controls.Add(Me.Label9)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        Me.fr_cabecera.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13444), Lookups.PayloadReader.ReadInt32(13448))
        Me.fr_cabecera.Name = Lookups.StringTable.ReadPrefixedString(4352)
        Me.fr_cabecera.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13452), Lookups.PayloadReader.ReadInt32(13456))
        Me.fr_cabecera.TabIndex = Lookups.PayloadReader.ReadInt32(13460)
        '
        'Label9
        '
        Me.Label9.AutoSize = Lookups.PayloadReader.ReadInt32(13464) <> 0
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13468), CType(Lookups.PayloadReader.ReadInt32(13472), System.Drawing.FontStyle))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = CType(Lookups.PayloadReader.ReadInt32(13476), System.Windows.Forms.ImeMode)
        Me.Label9.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13480), Lookups.PayloadReader.ReadInt32(13484))
        Me.Label9.Name = Lookups.StringTable.ReadPrefixedString(11878)
        Me.Label9.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13488), Lookups.PayloadReader.ReadInt32(13492))
        Me.Label9.TabIndex = Lookups.PayloadReader.ReadInt32(13496)
        Me.Label9.Text = Lookups.StringTable.ReadPrefixedString(20674)
        Me.Label9.Visible = Lookups.PayloadReader.ReadInt32(13500) <> 0
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ImagenTitulo.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(13504), System.Windows.Forms.FlatStyle)
        Me.ImagenTitulo.Image = CType(resources.GetObject(Lookups.StringTable.ReadPrefixedString(10687)), System.Drawing.Image)
        Me.ImagenTitulo.ImeMode = CType(Lookups.PayloadReader.ReadInt32(13508), System.Windows.Forms.ImeMode)
        Me.ImagenTitulo.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13512), Lookups.PayloadReader.ReadInt32(13516))
        Me.ImagenTitulo.Name = Lookups.StringTable.ReadPrefixedString(10724)
        Me.ImagenTitulo.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13520), Lookups.PayloadReader.ReadInt32(13524))
        Me.ImagenTitulo.TabIndex = Lookups.PayloadReader.ReadInt32(13528)
        Me.ImagenTitulo.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(13532) <> 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = Lookups.PayloadReader.ReadInt32(13536) <> 0
        Me.lblTitulo.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13540), CType(Lookups.PayloadReader.ReadInt32(13544), System.Drawing.FontStyle))
        Me.lblTitulo.ForeColor = System.Drawing.Color.Black
        Me.lblTitulo.ImeMode = CType(Lookups.PayloadReader.ReadInt32(13548), System.Windows.Forms.ImeMode)
        Me.lblTitulo.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13552), Lookups.PayloadReader.ReadInt32(13556))
        Me.lblTitulo.Name = Lookups.StringTable.ReadPrefixedString(2173)
        Me.lblTitulo.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13560), Lookups.PayloadReader.ReadInt32(13564))
        Me.lblTitulo.TabIndex = Lookups.PayloadReader.ReadInt32(13568)
        Me.lblTitulo.Text = Lookups.StringTable.ReadPrefixedString(20717)
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.SystemColors.Control
        Me.frHijo.Controls.Add(Me.frConfInicial)
        Me.frHijo.Controls.Add(Me.frIdioma)
        Me.frHijo.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13572), Lookups.PayloadReader.ReadInt32(13576))
        Me.frHijo.Name = Lookups.StringTable.ReadPrefixedString(4700)
        Me.frHijo.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13580), Lookups.PayloadReader.ReadInt32(13584))
        Me.frHijo.TabIndex = Lookups.PayloadReader.ReadInt32(13588)
        '
        'frConfInicial
        '
        Me.frConfInicial.BackColor = System.Drawing.Color.FromArgb(Lookups.PayloadReader.ReadInt32(13592), Lookups.PayloadReader.ReadInt32(13596), Lookups.PayloadReader.ReadInt32(13600))
        Me.frConfInicial.Controls.Add(Me.Panel1)
        Me.frConfInicial.Controls.Add(Me.lblTipoPrograma)
        Me.frConfInicial.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(10838), Lookups.PayloadReader.ReadSingle(13604))
        Me.frConfInicial.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13608), Lookups.PayloadReader.ReadInt32(13612))
        Me.frConfInicial.Name = Lookups.StringTable.ReadPrefixedString(20802)
        Me.frConfInicial.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13616), Lookups.PayloadReader.ReadInt32(13620))
        Me.frConfInicial.TabIndex = Lookups.PayloadReader.ReadInt32(13624)
        Me.frConfInicial.Visible = Lookups.PayloadReader.ReadInt32(13628) <> 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblPais)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.cmdAceptar)
        Me.Panel1.Controls.Add(Me.panelBanderas)
        Me.Panel1.Controls.Add(Me.txt_Email)
        Me.Panel1.Controls.Add(Me.picBanderaSel)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.opt2Dec)
        Me.Panel1.Controls.Add(Me.opt0Dec)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtImpuesto)
        Me.Panel1.Controls.Add(Me.cbImpuesto)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cbMoneda)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txt_Pais)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_Nombre)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13632), Lookups.PayloadReader.ReadInt32(13636))
        Me.Panel1.Name = Lookups.StringTable.ReadPrefixedString(2229)
        Me.Panel1.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13640), Lookups.PayloadReader.ReadInt32(13644))
        Me.Panel1.TabIndex = Lookups.PayloadReader.ReadInt32(13648)
        '
        'lblPais
        '
        Me.lblPais.AutoSize = Lookups.PayloadReader.ReadInt32(13652) <> 0
        Me.lblPais.BackColor = System.Drawing.Color.Transparent
        Me.lblPais.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13656), CType(Lookups.PayloadReader.ReadInt32(13660), System.Drawing.FontStyle))
        Me.lblPais.ForeColor = System.Drawing.Color.Red
        Me.lblPais.ImeMode = CType(Lookups.PayloadReader.ReadInt32(13664), System.Windows.Forms.ImeMode)
        Me.lblPais.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13668), Lookups.PayloadReader.ReadInt32(13672))
        Me.lblPais.Name = Lookups.StringTable.ReadPrefixedString(20829)
        Me.lblPais.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13676), Lookups.PayloadReader.ReadInt32(13680))
        Me.lblPais.TabIndex = Lookups.PayloadReader.ReadInt32(13684)
        Me.lblPais.Text = Lookups.StringTable.ReadPrefixedString(20844)
        Me.lblPais.TextAlign = CType(Lookups.PayloadReader.ReadInt32(13688), System.Drawing.ContentAlignment)
        Me.lblPais.Visible = Lookups.PayloadReader.ReadInt32(13692) <> 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.lblSitioDescarga)
        Me.Panel3.Controls.Add(Me.txtOtrasDescargas)
        Me.Panel3.Controls.Add(Me.optOtrasDescargas)
        Me.Panel3.Controls.Add(Me.cbSitioDescarga)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13696), Lookups.PayloadReader.ReadInt32(13700))
        Me.Panel3.Name = Lookups.StringTable.ReadPrefixedString(759)
        Me.Panel3.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13704), Lookups.PayloadReader.ReadInt32(13708))
        Me.Panel3.TabIndex = Lookups.PayloadReader.ReadInt32(13712)
        Me.Panel3.Visible = Lookups.PayloadReader.ReadInt32(13716) <> 0
        '
        'lblSitioDescarga
        '
        Me.lblSitioDescarga.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13720), CType(Lookups.PayloadReader.ReadInt32(13724), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(13728), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(13732)))
        Me.lblSitioDescarga.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13736), Lookups.PayloadReader.ReadInt32(13740))
        Me.lblSitioDescarga.Name = Lookups.StringTable.ReadPrefixedString(20853)
        Me.lblSitioDescarga.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13744), Lookups.PayloadReader.ReadInt32(13748))
        Me.lblSitioDescarga.TabIndex = Lookups.PayloadReader.ReadInt32(13752)
        Me.lblSitioDescarga.Text = Lookups.StringTable.ReadPrefixedString(14752)
        Me.lblSitioDescarga.TextAlign = CType(Lookups.PayloadReader.ReadInt32(13756), System.Drawing.ContentAlignment)
        '
        'txtOtrasDescargas
        '
        Me.txtOtrasDescargas.BorderStyle = CType(Lookups.PayloadReader.ReadInt32(13760), System.Windows.Forms.BorderStyle)
        Me.txtOtrasDescargas.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13764), CType(Lookups.PayloadReader.ReadInt32(13768), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(13772), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(13776)))
        Me.txtOtrasDescargas.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13780), Lookups.PayloadReader.ReadInt32(13784))
        Me.txtOtrasDescargas.Name = Lookups.StringTable.ReadPrefixedString(20886)
        Me.txtOtrasDescargas.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13788), Lookups.PayloadReader.ReadInt32(13792))
        Me.txtOtrasDescargas.TabIndex = Lookups.PayloadReader.ReadInt32(13796)
        Me.txtOtrasDescargas.Visible = Lookups.PayloadReader.ReadInt32(13800) <> 0
        '
        'optOtrasDescargas
        '
        Me.optOtrasDescargas.AutoSize = Lookups.PayloadReader.ReadInt32(13804) <> 0
        Me.optOtrasDescargas.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(13808), System.Windows.Forms.FlatStyle)
        Me.optOtrasDescargas.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13812), CType(Lookups.PayloadReader.ReadInt32(13816), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(13820), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(13824)))
        Me.optOtrasDescargas.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13828), Lookups.PayloadReader.ReadInt32(13832))
        Me.optOtrasDescargas.Name = Lookups.StringTable.ReadPrefixedString(20921)
        Me.optOtrasDescargas.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13836), Lookups.PayloadReader.ReadInt32(13840))
        Me.optOtrasDescargas.TabIndex = Lookups.PayloadReader.ReadInt32(13844)
        Me.optOtrasDescargas.Text = Lookups.StringTable.ReadPrefixedString(20956)
        Me.optOtrasDescargas.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(13848) <> 0
        '
        'cbSitioDescarga
        '
        Me.cbSitioDescarga.DropDownStyle = CType(Lookups.PayloadReader.ReadInt32(13852), System.Windows.Forms.ComboBoxStyle)
        Me.cbSitioDescarga.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13856), CType(Lookups.PayloadReader.ReadInt32(13860), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(13864), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(13868)))
        Me.cbSitioDescarga.FormattingEnabled = Lookups.PayloadReader.ReadInt32(13872) <> 0
        Dim sitioItems As System.Windows.Forms.ComboBox.ObjectCollection = Me.cbSitioDescarga.Items
        Dim sitioValues As Object() = Lookups.ObjectArrayFactory.Create(Lookups.PayloadReader.ReadInt32(13876))
        sitioValues(Lookups.PayloadReader.ReadInt32(13880)) = ""
        sitioValues(Lookups.PayloadReader.ReadInt32(13884)) = Lookups.StringTable.ReadPrefixedString(20967)
        sitioValues(Lookups.PayloadReader.ReadInt32(13888)) = Lookups.StringTable.ReadPrefixedString(20998)
        sitioValues(Lookups.PayloadReader.ReadInt32(13892)) = Lookups.StringTable.ReadPrefixedString(21029)
        sitioValues(Lookups.PayloadReader.ReadInt32(13896)) = Lookups.StringTable.ReadPrefixedString(21052)
        sitioValues(Lookups.PayloadReader.ReadInt32(13900)) = Lookups.StringTable.ReadPrefixedString(21077)
        sitioValues(Lookups.PayloadReader.ReadInt32(13904)) = Lookups.StringTable.ReadPrefixedString(21106)
        sitioValues(Lookups.PayloadReader.ReadInt32(13908)) = Lookups.StringTable.ReadPrefixedString(21141)
        sitioValues(Lookups.PayloadReader.ReadInt32(13912)) = Lookups.StringTable.ReadPrefixedString(21166)
        sitioValues(Lookups.PayloadReader.ReadInt32(13916)) = Lookups.StringTable.ReadPrefixedString(21191)
        sitioValues(Lookups.PayloadReader.ReadInt32(13920)) = Lookups.StringTable.ReadPrefixedString(21214)
        sitioValues(Lookups.PayloadReader.ReadInt32(13924)) = Lookups.StringTable.ReadPrefixedString(21253)
        sitioValues(Lookups.PayloadReader.ReadInt32(13928)) = Lookups.StringTable.ReadPrefixedString(21284)
        sitioValues(Lookups.PayloadReader.ReadInt32(13932)) = Lookups.StringTable.ReadPrefixedString(21309)
        sitioValues(Lookups.PayloadReader.ReadInt32(13936)) = Lookups.StringTable.ReadPrefixedString(21332)
        sitioValues(Lookups.PayloadReader.ReadInt32(13940)) = Lookups.StringTable.ReadPrefixedString(21367)
        sitioValues(Lookups.PayloadReader.ReadInt32(13944)) = Lookups.StringTable.ReadPrefixedString(21388)
        sitioValues(Lookups.PayloadReader.ReadInt32(13948)) = Lookups.StringTable.ReadPrefixedString(21417)
        sitioItems.AddRange(sitioValues)
        Me.cbSitioDescarga.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13952), Lookups.PayloadReader.ReadInt32(13956))
        Me.cbSitioDescarga.Name = Lookups.StringTable.ReadPrefixedString(21444)
        Me.cbSitioDescarga.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13960), Lookups.PayloadReader.ReadInt32(13964))
        Me.cbSitioDescarga.TabIndex = Lookups.PayloadReader.ReadInt32(13968)
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(13972), CType(Lookups.PayloadReader.ReadInt32(13976), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(13980), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(13984)))
        Me.Label8.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(13988), Lookups.PayloadReader.ReadInt32(13992))
        Me.Label8.Name = Lookups.StringTable.ReadPrefixedString(1489)
        Me.Label8.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(13996), Lookups.PayloadReader.ReadInt32(14000))
        Me.Label8.TabIndex = Lookups.PayloadReader.ReadInt32(14004)
        Me.Label8.Text = Lookups.StringTable.ReadPrefixedString(21475)
        Me.Label8.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14008), System.Drawing.ContentAlignment)
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.White
        Me.cmdAceptar.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14012), System.Windows.Forms.FlatStyle)
        Me.cmdAceptar.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14016), CType(Lookups.PayloadReader.ReadInt32(14020), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14024), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14028)))
        Me.cmdAceptar.Image = CType(resources.GetObject(Lookups.StringTable.ReadPrefixedString(21584)), System.Drawing.Image)
        Me.cmdAceptar.ImageAlign = CType(Lookups.PayloadReader.ReadInt32(14032), System.Drawing.ContentAlignment)
        Me.cmdAceptar.ImeMode = CType(Lookups.PayloadReader.ReadInt32(14036), System.Windows.Forms.ImeMode)
        Me.cmdAceptar.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14040), Lookups.PayloadReader.ReadInt32(14044))
        Me.cmdAceptar.Name = Lookups.StringTable.ReadPrefixedString(21617)
        Me.cmdAceptar.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14048), Lookups.PayloadReader.ReadInt32(14052))
        Me.cmdAceptar.TabIndex = Lookups.PayloadReader.ReadInt32(14056)
        Me.cmdAceptar.Text = Lookups.StringTable.ReadPrefixedString(21638)
        Me.cmdAceptar.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(14060) <> 0
        '
        'panelBanderas
        '
        Me.panelBanderas.BackColor = System.Drawing.Color.FromArgb(Lookups.PayloadReader.ReadInt32(14064), Lookups.PayloadReader.ReadInt32(14068), Lookups.PayloadReader.ReadInt32(14072))
        Me.panelBanderas.ColorActivado = Lookups.PayloadReader.ReadInt32(14076) <> 0
        Me.panelBanderas.ColorFondoPanel = System.Drawing.Color.FromArgb(Lookups.PayloadReader.ReadInt32(14080), Lookups.PayloadReader.ReadInt32(14084), Lookups.PayloadReader.ReadInt32(14088))
        Me.panelBanderas.ColorVisible = Lookups.PayloadReader.ReadInt32(14092) <> 0
        Me.panelBanderas.FlechaDerVisible = Lookups.PayloadReader.ReadInt32(14096) <> 0
        Me.panelBanderas.FlechaIzqVisible = Lookups.PayloadReader.ReadInt32(14100) <> 0
        Me.panelBanderas.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14104), Lookups.PayloadReader.ReadInt32(14108))
        Me.panelBanderas.MovimientoActivado = Lookups.PayloadReader.ReadInt32(14112) <> 0
        Me.panelBanderas.MovimientoVisible = Lookups.PayloadReader.ReadInt32(14116) <> 0
        Me.panelBanderas.Name = Lookups.StringTable.ReadPrefixedString(21657)
        Me.panelBanderas.NumColumnasPanelInterno = Lookups.PayloadReader.ReadInt32(14120)
        Me.panelBanderas.NumFilasPanelInterno = Lookups.PayloadReader.ReadInt32(14124)
        Me.panelBanderas.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14128), Lookups.PayloadReader.ReadInt32(14132))
        Me.panelBanderas.TabIndex = Lookups.PayloadReader.ReadInt32(14136)
        '
        'txt_Email
        '
        Me.txt_Email.BorderStyle = CType(Lookups.PayloadReader.ReadInt32(14140), System.Windows.Forms.BorderStyle)
        Me.txt_Email.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14144), CType(Lookups.PayloadReader.ReadInt32(14148), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14152), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14156)))
        Me.txt_Email.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14160), Lookups.PayloadReader.ReadInt32(14164))
        Me.txt_Email.Name = Lookups.StringTable.ReadPrefixedString(21684)
        Me.txt_Email.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14168), Lookups.PayloadReader.ReadInt32(14172))
        Me.txt_Email.TabIndex = Lookups.PayloadReader.ReadInt32(14176)
        '
        'picBanderaSel
        '
        Me.picBanderaSel.ImeMode = CType(Lookups.PayloadReader.ReadInt32(14180), System.Windows.Forms.ImeMode)
        Me.picBanderaSel.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14184), Lookups.PayloadReader.ReadInt32(14188))
        Me.picBanderaSel.Name = Lookups.StringTable.ReadPrefixedString(21703)
        Me.picBanderaSel.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14192), Lookups.PayloadReader.ReadInt32(14196))
        Me.picBanderaSel.SizeMode = CType(Lookups.PayloadReader.ReadInt32(14200), System.Windows.Forms.PictureBoxSizeMode)
        Me.picBanderaSel.TabIndex = Lookups.PayloadReader.ReadInt32(14204)
        Me.picBanderaSel.TabStop = Lookups.PayloadReader.ReadInt32(14208) <> 0
        '
        'Label7
        '
        Me.Label7.AutoSize = Lookups.PayloadReader.ReadInt32(14212) <> 0
        Me.Label7.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14216), CType(Lookups.PayloadReader.ReadInt32(14220), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14224), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14228)))
        Me.Label7.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14232), Lookups.PayloadReader.ReadInt32(14236))
        Me.Label7.Name = Lookups.StringTable.ReadPrefixedString(12482)
        Me.Label7.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14240), Lookups.PayloadReader.ReadInt32(14244))
        Me.Label7.TabIndex = Lookups.PayloadReader.ReadInt32(14248)
        Me.Label7.Text = Lookups.StringTable.ReadPrefixedString(21730)
        Me.Label7.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14252), System.Drawing.ContentAlignment)
        '
        'opt2Dec
        '
        Me.opt2Dec.AutoSize = Lookups.PayloadReader.ReadInt32(14256) <> 0
        Me.opt2Dec.Checked = Lookups.PayloadReader.ReadInt32(14260) <> 0
        Me.opt2Dec.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14264), System.Windows.Forms.FlatStyle)
        Me.opt2Dec.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14268), CType(Lookups.PayloadReader.ReadInt32(14272), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14276), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14280)))
        Me.opt2Dec.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14284), Lookups.PayloadReader.ReadInt32(14288))
        Me.opt2Dec.Name = Lookups.StringTable.ReadPrefixedString(21767)
        Me.opt2Dec.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14292), Lookups.PayloadReader.ReadInt32(14296))
        Me.opt2Dec.TabIndex = Lookups.PayloadReader.ReadInt32(14300)
        Me.opt2Dec.TabStop = Lookups.PayloadReader.ReadInt32(14304) <> 0
        Me.opt2Dec.Text = Lookups.StringTable.ReadPrefixedString(21782)
        Me.opt2Dec.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(14308) <> 0
        '
        'opt0Dec
        '
        Me.opt0Dec.AutoSize = Lookups.PayloadReader.ReadInt32(14312) <> 0
        Me.opt0Dec.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14316), System.Windows.Forms.FlatStyle)
        Me.opt0Dec.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14320), CType(Lookups.PayloadReader.ReadInt32(14324), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14328), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14332)))
        Me.opt0Dec.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14336), Lookups.PayloadReader.ReadInt32(14340))
        Me.opt0Dec.Name = Lookups.StringTable.ReadPrefixedString(21805)
        Me.opt0Dec.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14344), Lookups.PayloadReader.ReadInt32(14348))
        Me.opt0Dec.TabIndex = Lookups.PayloadReader.ReadInt32(14352)
        Me.opt0Dec.Text = Lookups.StringTable.ReadPrefixedString(21820)
        Me.opt0Dec.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(14356) <> 0
        '
        'Label6
        '
        Me.Label6.AutoSize = Lookups.PayloadReader.ReadInt32(14360) <> 0
        Me.Label6.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14364), CType(Lookups.PayloadReader.ReadInt32(14368), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14372), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14376)))
        Me.Label6.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14380), Lookups.PayloadReader.ReadInt32(14384))
        Me.Label6.Name = Lookups.StringTable.ReadPrefixedString(5650)
        Me.Label6.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14388), Lookups.PayloadReader.ReadInt32(14392))
        Me.Label6.TabIndex = Lookups.PayloadReader.ReadInt32(14396)
        Me.Label6.Text = Lookups.StringTable.ReadPrefixedString(21843)
        Me.Label6.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14400), System.Drawing.ContentAlignment)
        '
        'txtImpuesto
        '
        Me.txtImpuesto.BorderStyle = CType(Lookups.PayloadReader.ReadInt32(14404), System.Windows.Forms.BorderStyle)
        Me.txtImpuesto.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14408), CType(Lookups.PayloadReader.ReadInt32(14412), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14416), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14420)))
        Me.txtImpuesto.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14424), Lookups.PayloadReader.ReadInt32(14428))
        Me.txtImpuesto.Name = Lookups.StringTable.ReadPrefixedString(21910)
        Me.txtImpuesto.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14432), Lookups.PayloadReader.ReadInt32(14436))
        Me.txtImpuesto.TabIndex = Lookups.PayloadReader.ReadInt32(14440)
        Me.txtImpuesto.Visible = Lookups.PayloadReader.ReadInt32(14444) <> 0
        '
        'cbImpuesto
        '
        Me.cbImpuesto.DropDownStyle = CType(Lookups.PayloadReader.ReadInt32(14448), System.Windows.Forms.ComboBoxStyle)
        Me.cbImpuesto.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14452), System.Windows.Forms.FlatStyle)
        Me.cbImpuesto.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14456), CType(Lookups.PayloadReader.ReadInt32(14460), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14464), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14468)))
        Me.cbImpuesto.FormattingEnabled = Lookups.PayloadReader.ReadInt32(14472) <> 0
        Dim impuestoItems As System.Windows.Forms.ComboBox.ObjectCollection = Me.cbImpuesto.Items
        Dim impuestoValues As Object() = Lookups.ObjectArrayFactory.Create(Lookups.PayloadReader.ReadInt32(14476))
        impuestoValues(Lookups.PayloadReader.ReadInt32(14480)) = Lookups.StringTable.ReadPrefixedString(21933)
        impuestoValues(Lookups.PayloadReader.ReadInt32(14484)) = Lookups.StringTable.ReadPrefixedString(21940)
        impuestoValues(Lookups.PayloadReader.ReadInt32(14488)) = Lookups.StringTable.ReadPrefixedString(21949)
        impuestoValues(Lookups.PayloadReader.ReadInt32(14492)) = Lookups.StringTable.ReadPrefixedString(21956)
        impuestoItems.AddRange(impuestoValues)
        Me.cbImpuesto.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14496), Lookups.PayloadReader.ReadInt32(14500))
        Me.cbImpuesto.Name = Lookups.StringTable.ReadPrefixedString(21965)
        Me.cbImpuesto.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14504), Lookups.PayloadReader.ReadInt32(14508))
        Me.cbImpuesto.TabIndex = Lookups.PayloadReader.ReadInt32(14512)
        '
        'Label5
        '
        Me.Label5.AutoSize = Lookups.PayloadReader.ReadInt32(14516) <> 0
        Me.Label5.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14520), CType(Lookups.PayloadReader.ReadInt32(14524), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14528), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14532)))
        Me.Label5.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14536), Lookups.PayloadReader.ReadInt32(14540))
        Me.Label5.Name = Lookups.StringTable.ReadPrefixedString(5702)
        Me.Label5.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14544), Lookups.PayloadReader.ReadInt32(14548))
        Me.Label5.TabIndex = Lookups.PayloadReader.ReadInt32(14552)
        Me.Label5.Text = Lookups.StringTable.ReadPrefixedString(21986)
        Me.Label5.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14556), System.Drawing.ContentAlignment)
        '
        'Label4
        '
        Me.Label4.AutoSize = Lookups.PayloadReader.ReadInt32(14560) <> 0
        Me.Label4.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14564), CType(Lookups.PayloadReader.ReadInt32(14568), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14572), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14576)))
        Me.Label4.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14580), Lookups.PayloadReader.ReadInt32(14584))
        Me.Label4.Name = Lookups.StringTable.ReadPrefixedString(9747)
        Me.Label4.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14588), Lookups.PayloadReader.ReadInt32(14592))
        Me.Label4.TabIndex = Lookups.PayloadReader.ReadInt32(14596)
        Me.Label4.Text = Lookups.StringTable.ReadPrefixedString(22031)
        Me.Label4.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14600), System.Drawing.ContentAlignment)
        '
        'cbMoneda
        '
        Me.cbMoneda.DropDownStyle = CType(Lookups.PayloadReader.ReadInt32(14604), System.Windows.Forms.ComboBoxStyle)
        Me.cbMoneda.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14608), System.Windows.Forms.FlatStyle)
        Me.cbMoneda.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14612), CType(Lookups.PayloadReader.ReadInt32(14616), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14620), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14624)))
        Me.cbMoneda.FormattingEnabled = Lookups.PayloadReader.ReadInt32(14628) <> 0
        Dim monedaItems As System.Windows.Forms.ComboBox.ObjectCollection = Me.cbMoneda.Items
        Dim monedaValues As Object() = Lookups.ObjectArrayFactory.Create(Lookups.PayloadReader.ReadInt32(14632))
        monedaValues(Lookups.PayloadReader.ReadInt32(14636)) = Lookups.StringTable.ReadPrefixedString(22074)
        monedaValues(Lookups.PayloadReader.ReadInt32(14640)) = Lookups.StringTable.ReadPrefixedString(22083)
        monedaValues(Lookups.PayloadReader.ReadInt32(14644)) = Lookups.StringTable.ReadPrefixedString(22096)
        monedaValues(Lookups.PayloadReader.ReadInt32(14648)) = Lookups.StringTable.ReadPrefixedString(22107)
        monedaValues(Lookups.PayloadReader.ReadInt32(14652)) = Lookups.StringTable.ReadPrefixedString(22126)
        monedaValues(Lookups.PayloadReader.ReadInt32(14656)) = Lookups.StringTable.ReadPrefixedString(22135)
        monedaValues(Lookups.PayloadReader.ReadInt32(14660)) = Lookups.StringTable.ReadPrefixedString(22144)
        monedaValues(Lookups.PayloadReader.ReadInt32(14664)) = Lookups.StringTable.ReadPrefixedString(22155)
        monedaValues(Lookups.PayloadReader.ReadInt32(14668)) = Lookups.StringTable.ReadPrefixedString(22166)
        monedaValues(Lookups.PayloadReader.ReadInt32(14672)) = Lookups.StringTable.ReadPrefixedString(22181)
        monedaValues(Lookups.PayloadReader.ReadInt32(14676)) = Lookups.StringTable.ReadPrefixedString(22196)
        monedaValues(Lookups.PayloadReader.ReadInt32(14680)) = Lookups.StringTable.ReadPrefixedString(22211)
        monedaValues(Lookups.PayloadReader.ReadInt32(14684)) = Lookups.StringTable.ReadPrefixedString(22218)
        monedaValues(Lookups.PayloadReader.ReadInt32(14688)) = Lookups.StringTable.ReadPrefixedString(22196)
        monedaValues(Lookups.PayloadReader.ReadInt32(14692)) = Lookups.StringTable.ReadPrefixedString(22233)
        monedaItems.AddRange(monedaValues)
        Me.cbMoneda.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14696), Lookups.PayloadReader.ReadInt32(14700))
        Me.cbMoneda.Name = Lookups.StringTable.ReadPrefixedString(22246)
        Me.cbMoneda.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14704), Lookups.PayloadReader.ReadInt32(14708))
        Me.cbMoneda.TabIndex = Lookups.PayloadReader.ReadInt32(14712)
        Me.cbMoneda.Visible = Lookups.PayloadReader.ReadInt32(14716) <> 0
        '
        'Label3
        '
        Me.Label3.AutoSize = Lookups.PayloadReader.ReadInt32(14720) <> 0
        Me.Label3.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14724), CType(Lookups.PayloadReader.ReadInt32(14728), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14732), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14736)))
        Me.Label3.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14740), Lookups.PayloadReader.ReadInt32(14744))
        Me.Label3.Name = Lookups.StringTable.ReadPrefixedString(787)
        Me.Label3.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14748), Lookups.PayloadReader.ReadInt32(14752))
        Me.Label3.TabIndex = Lookups.PayloadReader.ReadInt32(14756)
        Me.Label3.Text = Lookups.StringTable.ReadPrefixedString(22263)
        Me.Label3.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14760), System.Drawing.ContentAlignment)
        Me.Label3.Visible = Lookups.PayloadReader.ReadInt32(14764) <> 0
        '
        'txt_Pais
        '
        Me.txt_Pais.DropDownStyle = CType(Lookups.PayloadReader.ReadInt32(14768), System.Windows.Forms.ComboBoxStyle)
        Me.txt_Pais.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(14772), System.Windows.Forms.FlatStyle)
        Me.txt_Pais.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14776), CType(Lookups.PayloadReader.ReadInt32(14780), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14784), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14788)))
        Me.txt_Pais.FormattingEnabled = Lookups.PayloadReader.ReadInt32(14792) <> 0
        Dim paisItems As System.Windows.Forms.ComboBox.ObjectCollection = Me.txt_Pais.Items
        Dim paisValues As Object() = Lookups.ObjectArrayFactory.Create(Lookups.PayloadReader.ReadInt32(14796))
        paisValues(Lookups.PayloadReader.ReadInt32(14800)) = Lookups.StringTable.ReadPrefixedString(22304)
        paisValues(Lookups.PayloadReader.ReadInt32(14804)) = Lookups.StringTable.ReadPrefixedString(22317)
        paisValues(Lookups.PayloadReader.ReadInt32(14808)) = Lookups.StringTable.ReadPrefixedString(22330)
        paisValues(Lookups.PayloadReader.ReadInt32(14812)) = Lookups.StringTable.ReadPrefixedString(22347)
        paisValues(Lookups.PayloadReader.ReadInt32(14816)) = Lookups.StringTable.ReadPrefixedString(22362)
        paisValues(Lookups.PayloadReader.ReadInt32(14820)) = Lookups.StringTable.ReadPrefixedString(22375)
        paisValues(Lookups.PayloadReader.ReadInt32(14824)) = Lookups.StringTable.ReadPrefixedString(22394)
        paisValues(Lookups.PayloadReader.ReadInt32(14828)) = Lookups.StringTable.ReadPrefixedString(22413)
        paisValues(Lookups.PayloadReader.ReadInt32(14832)) = Lookups.StringTable.ReadPrefixedString(22428)
        paisValues(Lookups.PayloadReader.ReadInt32(14836)) = Lookups.StringTable.ReadPrefixedString(22441)
        paisValues(Lookups.PayloadReader.ReadInt32(14840)) = Lookups.StringTable.ReadPrefixedString(22452)
        paisValues(Lookups.PayloadReader.ReadInt32(14844)) = Lookups.StringTable.ReadPrefixedString(22469)
        paisValues(Lookups.PayloadReader.ReadInt32(14848)) = Lookups.StringTable.ReadPrefixedString(22484)
        paisValues(Lookups.PayloadReader.ReadInt32(14852)) = Lookups.StringTable.ReadPrefixedString(22501)
        paisValues(Lookups.PayloadReader.ReadInt32(14856)) = Lookups.StringTable.ReadPrefixedString(22510)
        paisValues(Lookups.PayloadReader.ReadInt32(14860)) = Lookups.StringTable.ReadPrefixedString(22525)
        paisValues(Lookups.PayloadReader.ReadInt32(14864)) = Lookups.StringTable.ReadPrefixedString(22544)
        paisValues(Lookups.PayloadReader.ReadInt32(14868)) = Lookups.StringTable.ReadPrefixedString(22567)
        paisValues(Lookups.PayloadReader.ReadInt32(14872)) = Lookups.StringTable.ReadPrefixedString(22580)
        paisItems.AddRange(paisValues)
        Me.txt_Pais.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14876), Lookups.PayloadReader.ReadInt32(14880))
        Me.txt_Pais.Name = Lookups.StringTable.ReadPrefixedString(22599)
        Me.txt_Pais.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14884), Lookups.PayloadReader.ReadInt32(14888))
        Me.txt_Pais.TabIndex = Lookups.PayloadReader.ReadInt32(14892)
        Me.txt_Pais.Visible = Lookups.PayloadReader.ReadInt32(14896) <> 0
        '
        'Label2
        '
        Me.Label2.AutoSize = Lookups.PayloadReader.ReadInt32(14900) <> 0
        Me.Label2.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14904), CType(Lookups.PayloadReader.ReadInt32(14908), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14912), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14916)))
        Me.Label2.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14920), Lookups.PayloadReader.ReadInt32(14924))
        Me.Label2.Name = Lookups.StringTable.ReadPrefixedString(1734)
        Me.Label2.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14928), Lookups.PayloadReader.ReadInt32(14932))
        Me.Label2.TabIndex = Lookups.PayloadReader.ReadInt32(14936)
        Me.Label2.Text = Lookups.StringTable.ReadPrefixedString(22616)
        Me.Label2.TextAlign = CType(Lookups.PayloadReader.ReadInt32(14940), System.Drawing.ContentAlignment)
        Me.Label2.Visible = Lookups.PayloadReader.ReadInt32(14944) <> 0
        '
        'txt_Nombre
        '
        Me.txt_Nombre.BackColor = System.Drawing.Color.FromArgb(Lookups.PayloadReader.ReadInt32(14948), Lookups.PayloadReader.ReadInt32(14952), Lookups.PayloadReader.ReadInt32(14956))
        Me.txt_Nombre.BorderStyle = CType(Lookups.PayloadReader.ReadInt32(14960), System.Windows.Forms.BorderStyle)
        Me.txt_Nombre.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(14964), CType(Lookups.PayloadReader.ReadInt32(14968), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(14972), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(14976)))
        Me.txt_Nombre.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(14980), Lookups.PayloadReader.ReadInt32(14984))
        Me.txt_Nombre.MaxLength = Lookups.PayloadReader.ReadInt32(14988)
        Me.txt_Nombre.Name = Lookups.StringTable.ReadPrefixedString(22653)
        Me.txt_Nombre.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(14992), Lookups.PayloadReader.ReadInt32(14996))
        Me.txt_Nombre.TabIndex = Lookups.PayloadReader.ReadInt32(15000)
        '
        'Label1
        '
        Me.Label1.AutoSize = Lookups.PayloadReader.ReadInt32(15004) <> 0
        Me.Label1.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(15008), CType(Lookups.PayloadReader.ReadInt32(15012), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(15016), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(15020)))
        Me.Label1.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15024), Lookups.PayloadReader.ReadInt32(15028))
        Me.Label1.Name = Lookups.StringTable.ReadPrefixedString(1150)
        Me.Label1.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15032), Lookups.PayloadReader.ReadInt32(15036))
        Me.Label1.TabIndex = Lookups.PayloadReader.ReadInt32(15040)
        Me.Label1.Text = Lookups.StringTable.ReadPrefixedString(22674)
        Me.Label1.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15044), System.Drawing.ContentAlignment)
        '
        'lblTipoPrograma
        '
        Me.lblTipoPrograma.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(15048), CType(Lookups.PayloadReader.ReadInt32(15052), System.Drawing.FontStyle))
        Me.lblTipoPrograma.ForeColor = System.Drawing.Color.Black
        Me.lblTipoPrograma.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15056), System.Windows.Forms.ImeMode)
        Me.lblTipoPrograma.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15060), Lookups.PayloadReader.ReadInt32(15064))
        Me.lblTipoPrograma.Name = Lookups.StringTable.ReadPrefixedString(22709)
        Me.lblTipoPrograma.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15068), Lookups.PayloadReader.ReadInt32(15072))
        Me.lblTipoPrograma.TabIndex = Lookups.PayloadReader.ReadInt32(15076)
        Me.lblTipoPrograma.Text = Lookups.StringTable.ReadPrefixedString(22740)
        Me.lblTipoPrograma.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15080), System.Drawing.ContentAlignment)
        '
        'frIdioma
        '
        Me.frIdioma.Controls.Add(Me.cbIdioma)
        Me.frIdioma.Controls.Add(Me.Label11)
        Me.frIdioma.Controls.Add(Me.cmdContinuar)
        Me.frIdioma.Controls.Add(Me.frImagenesMarquesina)
        Me.frIdioma.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15084), Lookups.PayloadReader.ReadInt32(15088))
        Me.frIdioma.Name = Lookups.StringTable.ReadPrefixedString(22757)
        Me.frIdioma.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15092), Lookups.PayloadReader.ReadInt32(15096))
        Me.frIdioma.TabIndex = Lookups.PayloadReader.ReadInt32(15100)
        '
        'cbIdioma
        '
        Me.cbIdioma.DropDownStyle = CType(Lookups.PayloadReader.ReadInt32(15104), System.Windows.Forms.ComboBoxStyle)
        Me.cbIdioma.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(15108), System.Windows.Forms.FlatStyle)
        Me.cbIdioma.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(15112), CType(Lookups.PayloadReader.ReadInt32(15116), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(15120), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(15124)))
        Me.cbIdioma.FormattingEnabled = Lookups.PayloadReader.ReadInt32(15128) <> 0
        Me.cbIdioma.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15132), Lookups.PayloadReader.ReadInt32(15136))
        Me.cbIdioma.Name = Lookups.StringTable.ReadPrefixedString(22774)
        Me.cbIdioma.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15140), Lookups.PayloadReader.ReadInt32(15144))
        Me.cbIdioma.TabIndex = Lookups.PayloadReader.ReadInt32(15148)
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(15152), CType(Lookups.PayloadReader.ReadInt32(15156), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(15160), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(15164)))
        Me.Label11.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15168), Lookups.PayloadReader.ReadInt32(15172))
        Me.Label11.Name = Lookups.StringTable.ReadPrefixedString(22791)
        Me.Label11.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15176), Lookups.PayloadReader.ReadInt32(15180))
        Me.Label11.TabIndex = Lookups.PayloadReader.ReadInt32(15184)
        Me.Label11.Text = Lookups.StringTable.ReadPrefixedString(20717)
        Me.Label11.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15188), System.Drawing.ContentAlignment)
        '
        'cmdContinuar
        '
        Me.cmdContinuar.BackColor = System.Drawing.Color.White
        Me.cmdContinuar.FlatStyle = CType(Lookups.PayloadReader.ReadInt32(15192), System.Windows.Forms.FlatStyle)
        Me.cmdContinuar.Font = New System.Drawing.Font(Lookups.StringTable.ReadPrefixedString(772), Lookups.PayloadReader.ReadSingle(15196), CType(Lookups.PayloadReader.ReadInt32(15200), System.Drawing.FontStyle), CType(Lookups.PayloadReader.ReadInt32(15204), System.Drawing.GraphicsUnit), CByte(Lookups.PayloadReader.ReadInt32(15208)))
        Me.cmdContinuar.Image = CType(resources.GetObject(Lookups.StringTable.ReadPrefixedString(22806)), System.Drawing.Image)
        Me.cmdContinuar.ImageAlign = CType(Lookups.PayloadReader.ReadInt32(15212), System.Drawing.ContentAlignment)
        Me.cmdContinuar.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15216), System.Windows.Forms.ImeMode)
        Me.cmdContinuar.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15220), Lookups.PayloadReader.ReadInt32(15224))
        Me.cmdContinuar.Name = Lookups.StringTable.ReadPrefixedString(22843)
        Me.cmdContinuar.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15228), Lookups.PayloadReader.ReadInt32(15232))
        Me.cmdContinuar.TabIndex = Lookups.PayloadReader.ReadInt32(15236)
        Me.cmdContinuar.Text = Lookups.StringTable.ReadPrefixedString(22868)
        Me.cmdContinuar.UseVisualStyleBackColor = Lookups.PayloadReader.ReadInt32(15240) <> 0
        '
        'frImagenesMarquesina
        '
        Me.frImagenesMarquesina.Controls.Add(Me.pic2)
        Me.frImagenesMarquesina.Controls.Add(Me.pic1)
        Me.frImagenesMarquesina.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15244), Lookups.PayloadReader.ReadInt32(15248))
        Me.frImagenesMarquesina.Name = Lookups.StringTable.ReadPrefixedString(22909)
        Me.frImagenesMarquesina.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15252), Lookups.PayloadReader.ReadInt32(15256))
        Me.frImagenesMarquesina.TabIndex = Lookups.PayloadReader.ReadInt32(15260)
        '
        'pic2
        '
        Me.pic2.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15264), System.Windows.Forms.ImeMode)
        Me.pic2.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15268), Lookups.PayloadReader.ReadInt32(15272))
        Me.pic2.Name = Lookups.StringTable.ReadPrefixedString(22950)
        Me.pic2.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15276), Lookups.PayloadReader.ReadInt32(15280))
        Me.pic2.SizeMode = CType(Lookups.PayloadReader.ReadInt32(15284), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic2.TabIndex = Lookups.PayloadReader.ReadInt32(15288)
        Me.pic2.TabStop = Lookups.PayloadReader.ReadInt32(15292) <> 0
        Me.pic2.Visible = Lookups.PayloadReader.ReadInt32(15296) <> 0
        '
        'pic1
        '
        Me.pic1.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15300), System.Windows.Forms.ImeMode)
        Me.pic1.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15304), Lookups.PayloadReader.ReadInt32(15308))
        Me.pic1.Name = Lookups.StringTable.ReadPrefixedString(22959)
        Me.pic1.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15312), Lookups.PayloadReader.ReadInt32(15316))
        Me.pic1.SizeMode = CType(Lookups.PayloadReader.ReadInt32(15320), System.Windows.Forms.PictureBoxSizeMode)
        Me.pic1.TabIndex = Lookups.PayloadReader.ReadInt32(15324)
        Me.pic1.TabStop = Lookups.PayloadReader.ReadInt32(15328) <> 0
        Me.pic1.Visible = Lookups.PayloadReader.ReadInt32(15332) <> 0
        '
        'lblInfo_bandera
        '
        Me.lblInfo_bandera.AutoSize = Lookups.PayloadReader.ReadInt32(15336) <> 0
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15340), System.Windows.Forms.ImeMode)
        Me.lblInfo_bandera.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15344), Lookups.PayloadReader.ReadInt32(15348))
        Me.lblInfo_bandera.Name = Lookups.StringTable.ReadPrefixedString(5893)
        Me.lblInfo_bandera.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15352), Lookups.PayloadReader.ReadInt32(15356))
        Me.lblInfo_bandera.TabIndex = Lookups.PayloadReader.ReadInt32(15360)
        Me.lblInfo_bandera.Text = Lookups.StringTable.ReadPrefixedString(5924)
        Me.lblInfo_bandera.Visible = Lookups.PayloadReader.ReadInt32(15364) <> 0
        '
        'LblInfo_Zoom1
        '
        Me.LblInfo_Zoom1.AutoSize = Lookups.PayloadReader.ReadInt32(15368) <> 0
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15372), System.Windows.Forms.ImeMode)
        Me.LblInfo_Zoom1.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15376), Lookups.PayloadReader.ReadInt32(15380))
        Me.LblInfo_Zoom1.Name = Lookups.StringTable.ReadPrefixedString(6039)
        Me.LblInfo_Zoom1.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15384), Lookups.PayloadReader.ReadInt32(15388))
        Me.LblInfo_Zoom1.TabIndex = Lookups.PayloadReader.ReadInt32(15392)
        Me.LblInfo_Zoom1.Text = Lookups.StringTable.ReadPrefixedString(6066)
        Me.LblInfo_Zoom1.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15396), System.Drawing.ContentAlignment)
        Me.LblInfo_Zoom1.Visible = Lookups.PayloadReader.ReadInt32(15400) <> 0
        '
        'LblInfo_Zoom4
        '
        Me.LblInfo_Zoom4.AutoSize = Lookups.PayloadReader.ReadInt32(15404) <> 0
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15408), System.Windows.Forms.ImeMode)
        Me.LblInfo_Zoom4.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15412), Lookups.PayloadReader.ReadInt32(15416))
        Me.LblInfo_Zoom4.Name = Lookups.StringTable.ReadPrefixedString(6163)
        Me.LblInfo_Zoom4.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15420), Lookups.PayloadReader.ReadInt32(15424))
        Me.LblInfo_Zoom4.TabIndex = Lookups.PayloadReader.ReadInt32(15428)
        Me.LblInfo_Zoom4.Text = Lookups.StringTable.ReadPrefixedString(6190)
        Me.LblInfo_Zoom4.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15432), System.Drawing.ContentAlignment)
        Me.LblInfo_Zoom4.Visible = Lookups.PayloadReader.ReadInt32(15436) <> 0
        '
        'LblInfo_Zoom3
        '
        Me.LblInfo_Zoom3.AutoSize = Lookups.PayloadReader.ReadInt32(15440) <> 0
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15444), System.Windows.Forms.ImeMode)
        Me.LblInfo_Zoom3.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15448), Lookups.PayloadReader.ReadInt32(15452))
        Me.LblInfo_Zoom3.Name = Lookups.StringTable.ReadPrefixedString(6281)
        Me.LblInfo_Zoom3.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15456), Lookups.PayloadReader.ReadInt32(15460))
        Me.LblInfo_Zoom3.TabIndex = Lookups.PayloadReader.ReadInt32(15464)
        Me.LblInfo_Zoom3.Text = Lookups.StringTable.ReadPrefixedString(6308)
        Me.LblInfo_Zoom3.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15468), System.Drawing.ContentAlignment)
        Me.LblInfo_Zoom3.Visible = Lookups.PayloadReader.ReadInt32(15472) <> 0
        '
        'LblInfo_Zoom2
        '
        Me.LblInfo_Zoom2.AutoSize = Lookups.PayloadReader.ReadInt32(15476) <> 0
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.ImeMode = CType(Lookups.PayloadReader.ReadInt32(15480), System.Windows.Forms.ImeMode)
        Me.LblInfo_Zoom2.Location = New System.Drawing.Point(Lookups.PayloadReader.ReadInt32(15484), Lookups.PayloadReader.ReadInt32(15488))
        Me.LblInfo_Zoom2.Name = Lookups.StringTable.ReadPrefixedString(6397)
        Me.LblInfo_Zoom2.Size = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15492), Lookups.PayloadReader.ReadInt32(15496))
        Me.LblInfo_Zoom2.TabIndex = Lookups.PayloadReader.ReadInt32(15500)
        Me.LblInfo_Zoom2.Text = Lookups.StringTable.ReadPrefixedString(6424)
        Me.LblInfo_Zoom2.TextAlign = CType(Lookups.PayloadReader.ReadInt32(15504), System.Drawing.ContentAlignment)
        Me.LblInfo_Zoom2.Visible = Lookups.PayloadReader.ReadInt32(15508) <> 0
        '
        'tmrMovMarquesina
        '
        Me.tmrMovMarquesina.Enabled = Lookups.PayloadReader.ReadInt32(15512) <> 0
        Me.tmrMovMarquesina.Interval = Lookups.PayloadReader.ReadInt32(15516)
        '
        'frm_Presentacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(Lookups.PayloadReader.ReadSingle(15520), Lookups.PayloadReader.ReadSingle(15524))
        Me.AutoScaleMode = CType(Lookups.PayloadReader.ReadInt32(15528), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(Lookups.PayloadReader.ReadInt32(15532), Lookups.PayloadReader.ReadInt32(15536))
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject(Lookups.StringTable.ReadPrefixedString(1987)), System.Drawing.Icon)
        Me.Name = Lookups.StringTable.ReadPrefixedString(22968)
        Me.ShowInTaskbar = Lookups.PayloadReader.ReadInt32(15540) <> 0
        Me.StartPosition = CType(Lookups.PayloadReader.ReadInt32(15544), System.Windows.Forms.FormStartPosition)
        Me.Text = Lookups.StringTable.ReadPrefixedString(20674)
        Me.fr_cabecera.ResumeLayout(Lookups.PayloadReader.ReadInt32(15548) <> 0)
        Me.fr_cabecera.PerformLayout()
        Me.frHijo.ResumeLayout(Lookups.PayloadReader.ReadInt32(15552) <> 0)
        Me.frConfInicial.ResumeLayout(Lookups.PayloadReader.ReadInt32(15556) <> 0)
        Me.Panel1.ResumeLayout(Lookups.PayloadReader.ReadInt32(15560) <> 0)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(Lookups.PayloadReader.ReadInt32(15564) <> 0)
        Me.Panel3.PerformLayout()
        CType(Me.picBanderaSel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frIdioma.ResumeLayout(Lookups.PayloadReader.ReadInt32(15568) <> 0)
        Me.frImagenesMarquesina.ResumeLayout(Lookups.PayloadReader.ReadInt32(15572) <> 0)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(Lookups.PayloadReader.ReadInt32(15576) <> 0)
    End Sub
End Class
End Namespace

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Splash
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Splash))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pgCaducidad = New System.Windows.Forms.ProgressBar()
        Me.Expiry60DaysLabel = New System.Windows.Forms.Label()
        Me.Expiry30DaysLabel = New System.Windows.Forms.Label()
        Me.Expiry1DayLabel = New System.Windows.Forms.Label()
        Me.Expiry90DaysLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_TipoPrograma = New System.Windows.Forms.Label()
        Me.frImagenesMarquesina = New System.Windows.Forms.Panel()
        Me.picSplash2 = New System.Windows.Forms.PictureBox()
        Me.picSplash1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tmr_Splash = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMovImagenes = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.frImagenesMarquesina.SuspendLayout()
        CType(Me.picSplash2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSplash1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pgCaducidad)
        Me.Panel1.Controls.Add(Me.Expiry60DaysLabel)
        Me.Panel1.Controls.Add(Me.Expiry30DaysLabel)
        Me.Panel1.Controls.Add(Me.Expiry1DayLabel)
        Me.Panel1.Controls.Add(Me.Expiry90DaysLabel)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbl_TipoPrograma)
        Me.Panel1.Controls.Add(Me.frImagenesMarquesina)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(547, 442)
        Me.Panel1.TabIndex = 0
        '
        'pgCaducidad
        '
        Me.pgCaducidad.Location = New System.Drawing.Point(120, 354)
        Me.pgCaducidad.Maximum = 90
        Me.pgCaducidad.Name = "pgCaducidad"
        Me.pgCaducidad.Size = New System.Drawing.Size(248, 29)
        Me.pgCaducidad.TabIndex = 12
        '
        'Expiry60DaysLabel
        '
        Me.Expiry60DaysLabel.AutoSize = True
        Me.Expiry60DaysLabel.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expiry60DaysLabel.Location = New System.Drawing.Point(272, 385)
        Me.Expiry60DaysLabel.Name = "Expiry60DaysLabel"
        Me.Expiry60DaysLabel.Size = New System.Drawing.Size(98, 16)
        Me.Expiry60DaysLabel.TabIndex = 11
        Me.Expiry60DaysLabel.Text = "60 Días Restantes"
        '
        'Expiry30DaysLabel
        '
        Me.Expiry30DaysLabel.AutoSize = True
        Me.Expiry30DaysLabel.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expiry30DaysLabel.Location = New System.Drawing.Point(284, 385)
        Me.Expiry30DaysLabel.Name = "Expiry30DaysLabel"
        Me.Expiry30DaysLabel.Size = New System.Drawing.Size(86, 16)
        Me.Expiry30DaysLabel.TabIndex = 10
        Me.Expiry30DaysLabel.Text = "30 Días Restantes"
        '
        'Expiry1DayLabel
        '
        Me.Expiry1DayLabel.AutoSize = True
        Me.Expiry1DayLabel.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expiry1DayLabel.Location = New System.Drawing.Point(312, 385)
        Me.Expiry1DayLabel.Name = "Expiry1DayLabel"
        Me.Expiry1DayLabel.Size = New System.Drawing.Size(135, 16)
        Me.Expiry1DayLabel.TabIndex = 9
        Me.Expiry1DayLabel.Text = "Último Día Restantes"
        '
        'Expiry90DaysLabel
        '
        Me.Expiry90DaysLabel.AutoSize = True
        Me.Expiry90DaysLabel.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Expiry90DaysLabel.Location = New System.Drawing.Point(272, 385)
        Me.Expiry90DaysLabel.Name = "Expiry90DaysLabel"
        Me.Expiry90DaysLabel.Size = New System.Drawing.Size(98, 16)
        Me.Expiry90DaysLabel.TabIndex = 8
        Me.Expiry90DaysLabel.Text = "90 Días Restantes"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(34, 356)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Caducidad :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(16, 241)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(512, 104)
        Me.Panel4.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "RESERVADOS TODOS LOS DERECHOS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(223, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "talrolix"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Programa desarrollado por"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(187, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "©"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Label2.Location = New System.Drawing.Point(186, 354)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tiempo de Uso de Licencia"
        '
        'lbl_TipoPrograma
        '
        Me.lbl_TipoPrograma.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TipoPrograma.ForeColor = System.Drawing.Color.Black
        Me.lbl_TipoPrograma.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lbl_TipoPrograma.Location = New System.Drawing.Point(-1, 354)
        Me.lbl_TipoPrograma.Name = "lbl_TipoPrograma"
        Me.lbl_TipoPrograma.Size = New System.Drawing.Size(112, 32)
        Me.lbl_TipoPrograma.TabIndex = 2
        Me.lbl_TipoPrograma.Text = "Software Xxxxxxxx"
        Me.lbl_TipoPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frImagenesMarquesina
        '
        Me.frImagenesMarquesina.BackColor = System.Drawing.SystemColors.ControlText
        Me.frImagenesMarquesina.Controls.Add(Me.picSplash2)
        Me.frImagenesMarquesina.Controls.Add(Me.picSplash1)
        Me.frImagenesMarquesina.Location = New System.Drawing.Point(399, 15)
        Me.frImagenesMarquesina.Name = "frImagenesMarquesina"
        Me.frImagenesMarquesina.Padding = New System.Windows.Forms.Padding(20)
        Me.frImagenesMarquesina.Size = New System.Drawing.Size(134, 161)
        Me.frImagenesMarquesina.TabIndex = 1
        '
        'picSplash2
        '
        Me.picSplash2.Location = New System.Drawing.Point(11, 81)
        Me.picSplash2.Name = "picSplash2"
        Me.picSplash2.Size = New System.Drawing.Size(112, 63)
        Me.picSplash2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSplash2.TabIndex = 1
        Me.picSplash2.TabStop = False
        Me.picSplash2.Visible = False
        '
        'picSplash1
        '
        Me.picSplash1.Location = New System.Drawing.Point(9, 7)
        Me.picSplash1.Name = "picSplash1"
        Me.picSplash1.Size = New System.Drawing.Size(112, 63)
        Me.picSplash1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSplash1.TabIndex = 0
        Me.picSplash1.TabStop = False
        Me.picSplash1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lblTitulo)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(16, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 193)
        Me.Panel2.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Candara", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.Black
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lblTitulo.Location = New System.Drawing.Point(7, 142)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(456, 34)
        Me.lblTitulo.TabIndex = 3
        Me.lblTitulo.Text = "Please Wait" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iniciando ..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(494, 140)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'tmr_Splash
        '
        Me.tmr_Splash.Interval = 1500
        '
        'tmrMovImagenes
        '
        Me.tmrMovImagenes.Interval = 50
        '
        'frm_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 462)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Splash"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Splash"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.frImagenesMarquesina.ResumeLayout(False)
        CType(Me.picSplash2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSplash1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Expiry60DaysLabel As Label
    Friend WithEvents Expiry30DaysLabel As Label
    Friend WithEvents Expiry1DayLabel As Label
    Friend WithEvents Expiry90DaysLabel As Label
    Friend WithEvents pgCaducidad As ProgressBar
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_TipoPrograma As Label
    Friend WithEvents frImagenesMarquesina As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents picSplash1 As PictureBox
    Friend WithEvents tmr_Splash As Timer
    Friend WithEvents picSplash2 As PictureBox
    Friend WithEvents tmrMovImagenes As Timer
End Class
End Namespace

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_ContraseñaTPV
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ContraseñaTPV))
        Me.SeparacionH2 = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmd_Aceptar = New System.Windows.Forms.Button()
        Me.SeparacionH1 = New System.Windows.Forms.Panel()
        Me.lblInfoLicencia = New System.Windows.Forms.Label()
        Me.lblInfoPrograma = New System.Windows.Forms.Label()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.fr_menu = New System.Windows.Forms.Panel()
        Me.btnDirector = New System.Windows.Forms.Button()
        Me.cmdRecordarContraseña = New System.Windows.Forms.Label()
        Me.panelEmpleados = New PanelTactil.PanelTactil()
        Me.lblNomEmpleado = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SeparacionH2.SuspendLayout()
        Me.SeparacionH1.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'SeparacionH2
        '
        Me.SeparacionH2.BackColor = System.Drawing.Color.Black
        Me.SeparacionH2.Controls.Add(Me.BotonAyuda1)
        Me.SeparacionH2.Controls.Add(Me.cmd_Salir)
        Me.SeparacionH2.Controls.Add(Me.cmd_Aceptar)
        Me.SeparacionH2.Location = New System.Drawing.Point(0, 620)
        Me.SeparacionH2.Name = "SeparacionH2"
        Me.SeparacionH2.Size = New System.Drawing.Size(1024, 80)
        Me.SeparacionH2.TabIndex = 2
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(12, 15)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(50, 50)
        Me.BotonAyuda1.TabIndex = 2
        Me.BotonAyuda1.WebAyuda = "https://ayuda.example/"
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.Yellow
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(862, 10)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(150, 60)
        Me.cmd_Salir.TabIndex = 1
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmd_Aceptar
        '
        Me.cmd_Aceptar.BackColor = System.Drawing.Color.White
        Me.cmd_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Aceptar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Aceptar.Image = CType(resources.GetObject("cmd_Aceptar.Image"), System.Drawing.Image)
        Me.cmd_Aceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Aceptar.Location = New System.Drawing.Point(700, 10)
        Me.cmd_Aceptar.Name = "cmd_Aceptar"
        Me.cmd_Aceptar.Size = New System.Drawing.Size(150, 60)
        Me.cmd_Aceptar.TabIndex = 0
        Me.cmd_Aceptar.Text = "Aceptar"
        Me.cmd_Aceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Aceptar.UseVisualStyleBackColor = False
        '
        'SeparacionH1
        '
        Me.SeparacionH1.BackColor = System.Drawing.Color.Black
        Me.SeparacionH1.Controls.Add(Me.lblInfoLicencia)
        Me.SeparacionH1.Controls.Add(Me.lblInfoPrograma)
        Me.SeparacionH1.Controls.Add(Me.lblTitulo)
        Me.SeparacionH1.Controls.Add(Me.Bandera)
        Me.SeparacionH1.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionH1.Name = "SeparacionH1"
        Me.SeparacionH1.Size = New System.Drawing.Size(1024, 90)
        Me.SeparacionH1.TabIndex = 0
        '
        'lblInfoLicencia
        '
        Me.lblInfoLicencia.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoLicencia.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfoLicencia.Location = New System.Drawing.Point(760, 55)
        Me.lblInfoLicencia.Name = "lblInfoLicencia"
        Me.lblInfoLicencia.Size = New System.Drawing.Size(252, 23)
        Me.lblInfoLicencia.TabIndex = 3
        Me.lblInfoLicencia.Text = "X.XX"
        Me.lblInfoLicencia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfoPrograma
        '
        Me.lblInfoPrograma.AutoSize = True
        Me.lblInfoPrograma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPrograma.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfoPrograma.Location = New System.Drawing.Point(760, 15)
        Me.lblInfoPrograma.Name = "lblInfoPrograma"
        Me.lblInfoPrograma.Size = New System.Drawing.Size(56, 16)
        Me.lblInfoPrograma.TabIndex = 2
        Me.lblInfoPrograma.Text = "xxxxxx"
        Me.lblInfoPrograma.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(96, 28)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(88, 33)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "Título"
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(12, 10)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(70, 70)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 0
        Me.Bandera.TabStop = False
        '
        'fr_menu
        '
        Me.fr_menu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fr_menu.Controls.Add(Me.btnDirector)
        Me.fr_menu.Controls.Add(Me.cmdRecordarContraseña)
        Me.fr_menu.Controls.Add(Me.panelEmpleados)
        Me.fr_menu.Controls.Add(Me.lblNomEmpleado)
        Me.fr_menu.Controls.Add(Me.Label2)
        Me.fr_menu.Controls.Add(Me.txtPW)
        Me.fr_menu.Controls.Add(Me.Label1)
        Me.fr_menu.Location = New System.Drawing.Point(0, 90)
        Me.fr_menu.Name = "fr_menu"
        Me.fr_menu.Padding = New System.Windows.Forms.Padding(10)
        Me.fr_menu.Size = New System.Drawing.Size(1024, 530)
        Me.fr_menu.TabIndex = 1
        '
        'btnDirector
        '
        Me.btnDirector.BackColor = System.Drawing.Color.White
        Me.btnDirector.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDirector.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDirector.Image = CType(resources.GetObject("btnDirector.Image"), System.Drawing.Image)
        Me.btnDirector.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDirector.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDirector.Location = New System.Drawing.Point(840, 450)
        Me.btnDirector.Name = "btnDirector"
        Me.btnDirector.Size = New System.Drawing.Size(170, 60)
        Me.btnDirector.TabIndex = 3
        Me.btnDirector.Text = "Director"
        Me.btnDirector.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDirector.UseVisualStyleBackColor = False
        '
        'cmdRecordarContraseña
        '
        Me.cmdRecordarContraseña.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecordarContraseña.Location = New System.Drawing.Point(560, 490)
        Me.cmdRecordarContraseña.Name = "cmdRecordarContraseña"
        Me.cmdRecordarContraseña.Size = New System.Drawing.Size(220, 20)
        Me.cmdRecordarContraseña.TabIndex = 6
        Me.cmdRecordarContraseña.Text = "Recordar contraseña"
        Me.cmdRecordarContraseña.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRecordarContraseña.Visible = False
        '
        'panelEmpleados
        '
        Me.panelEmpleados.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.panelEmpleados.ColorActivado = False
        Me.panelEmpleados.ColorFondoPanel = System.Drawing.SystemColors.ButtonFace
        Me.panelEmpleados.ColorVisible = False
        Me.panelEmpleados.FlechaDerVisible = True
        Me.panelEmpleados.FlechaIzqVisible = True
        Me.panelEmpleados.Location = New System.Drawing.Point(13, 13)
        Me.panelEmpleados.MovimientoActivado = True
        Me.panelEmpleados.MovimientoVisible = True
        Me.panelEmpleados.Name = "panelEmpleados"
        Me.panelEmpleados.NumColumnasPanelInterno = 5
        Me.panelEmpleados.NumFilasPanelInterno = 3
        Me.panelEmpleados.Size = New System.Drawing.Size(998, 420)
        Me.panelEmpleados.TabIndex = 0
        '
        'lblNomEmpleado
        '
        Me.lblNomEmpleado.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomEmpleado.Location = New System.Drawing.Point(140, 445)
        Me.lblNomEmpleado.Name = "lblNomEmpleado"
        Me.lblNomEmpleado.Size = New System.Drawing.Size(400, 30)
        Me.lblNomEmpleado.TabIndex = 1
        Me.lblNomEmpleado.Text = "_"
        Me.lblNomEmpleado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(20, 485)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 25)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Contraseña"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPW
        '
        Me.txtPW.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPW.Location = New System.Drawing.Point(140, 482)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPW.Size = New System.Drawing.Size(400, 30)
        Me.txtPW.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Empleado:"
        '
        'frm_ContraseñaTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.fr_menu)
        Me.Controls.Add(Me.SeparacionH2)
        Me.Controls.Add(Me.SeparacionH1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1040, 739)
        Me.Name = "frm_ContraseñaTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contraseña"
        Me.SeparacionH2.ResumeLayout(False)
        Me.SeparacionH1.ResumeLayout(False)
        Me.SeparacionH1.PerformLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_menu.ResumeLayout(False)
        Me.fr_menu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SeparacionH2 As System.Windows.Forms.Panel
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents lblInfoLicencia As System.Windows.Forms.Label
    Friend WithEvents lblInfoPrograma As System.Windows.Forms.Label
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents fr_menu As System.Windows.Forms.Panel
    Friend WithEvents panelEmpleados As PanelTactil.PanelTactil
    Friend WithEvents cmdRecordarContraseña As Label
    Friend WithEvents lblNomEmpleado As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPW As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmd_Aceptar As Button
    Friend WithEvents btnDirector As Button
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents botonAux As PanelTactil.ObjetoPanel
    Friend WithEvents objPanel_Empleado As PanelTactil.ObjetoPanel
End Class
End Namespace

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConexionBDTPV
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConexionBDTPV))
        Me.SeparacionH1 = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.fr_menu = New System.Windows.Forms.Panel()
        Me.lblNota2 = New System.Windows.Forms.Label()
        Me.lblCarpeta = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblDetalles = New System.Windows.Forms.Label()
        Me.cmdCrearConexion = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SeparacionH2 = New System.Windows.Forms.Panel()
        Me.BotonAyuda_red = New BotonAyuda.BotonAyuda()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ct_Drogueria = New System.Windows.Forms.TextBox()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.SeparacionH1.SuspendLayout()
        Me.fr_menu.SuspendLayout()
        Me.SeparacionH2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SeparacionH1
        '
        Me.SeparacionH1.BackColor = System.Drawing.Color.Black
        Me.SeparacionH1.Controls.Add(Me.lblTitulo)
        Me.SeparacionH1.Location = New System.Drawing.Point(154, 154)
        Me.SeparacionH1.Name = "SeparacionH1"
        Me.SeparacionH1.Size = New System.Drawing.Size(200, 326)
        Me.SeparacionH1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lblTitulo.Location = New System.Drawing.Point(4, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(180, 108)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Configuración de Nueva Conexión"
        '
        'fr_menu
        '
        Me.fr_menu.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.fr_menu.Controls.Add(Me.lblNota2)
        Me.fr_menu.Controls.Add(Me.lblCarpeta)
        Me.fr_menu.Controls.Add(Me.Label1)
        Me.fr_menu.Controls.Add(Me.lblDetalles)
        Me.fr_menu.Controls.Add(Me.cmdCrearConexion)
        Me.fr_menu.Controls.Add(Me.Label2)
        Me.fr_menu.Location = New System.Drawing.Point(46, 46)
        Me.fr_menu.Name = "fr_menu"
        Me.fr_menu.Size = New System.Drawing.Size(860, 216)
        Me.fr_menu.TabIndex = 20
        '
        'lblNota2
        '
        Me.lblNota2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNota2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNota2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lblNota2.Location = New System.Drawing.Point(53, 145)
        Me.lblNota2.Name = "lblNota2"
        Me.lblNota2.Size = New System.Drawing.Size(512, 59)
        Me.lblNota2.TabIndex = 25
        Me.lblNota2.Text = "TENGA EN CUENTA QUE AL CREAR UNA NUEVA BASE DE DATOS, LOS DATOS EXISTENTES EN LA B" &
    "ASE DE DATOS ACTUAL  NO SE COPIARÁN A LA NUEVA BASE DE DATOS"
        '
        'lblCarpeta
        '
        Me.lblCarpeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarpeta.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCarpeta.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lblCarpeta.Location = New System.Drawing.Point(131, 33)
        Me.lblCarpeta.Name = "lblCarpeta"
        Me.lblCarpeta.Size = New System.Drawing.Size(697, 21)
        Me.lblCarpeta.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Label1.Location = New System.Drawing.Point(213, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(635, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lblDetalles
        '
        Me.lblDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblDetalles.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDetalles.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.lblDetalles.Location = New System.Drawing.Point(50, 68)
        Me.lblDetalles.Name = "lblDetalles"
        Me.lblDetalles.Size = New System.Drawing.Size(759, 48)
        Me.lblDetalles.TabIndex = 22
        Me.lblDetalles.Text = "DEBE COPIAR EL SIGUIENTE DIRECTORIO Y AÑADIRLO EN LA CARPETA PRINCIPAL TPV_DATOS" &
    " O CREAR UN ACCESO DIRECTO EN EL ESCRITORIO:"
        '
        'cmdCrearConexion
        '
        Me.cmdCrearConexion.BackColor = System.Drawing.Color.White
        Me.cmdCrearConexion.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdCrearConexion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cmdCrearConexion.Image = CType(resources.GetObject("cmdCrearConexion.Image"), System.Drawing.Image)
        Me.cmdCrearConexion.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmdCrearConexion.Location = New System.Drawing.Point(598, 149)
        Me.cmdCrearConexion.Name = "cmdCrearConexion"
        Me.cmdCrearConexion.Size = New System.Drawing.Size(230, 50)
        Me.cmdCrearConexion.TabIndex = 21
        Me.cmdCrearConexion.Text = "CREAR NUEVA CONEXION"
        Me.cmdCrearConexion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCrearConexion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCrearConexion.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Label2.Location = New System.Drawing.Point(4, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "CARPETA:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeparacionH2
        '
        Me.SeparacionH2.BackColor = System.Drawing.Color.Black
        Me.SeparacionH2.Controls.Add(Me.GroupBox1)
        Me.SeparacionH2.Controls.Add(Me.cmd_Salir)
        Me.SeparacionH2.Controls.Add(Me.BotonAyuda_red)
        Me.SeparacionH2.Location = New System.Drawing.Point(216, 370)
        Me.SeparacionH2.Name = "SeparacionH2"
        Me.SeparacionH2.Size = New System.Drawing.Size(700, 110)
        Me.SeparacionH2.TabIndex = 22
        '
        'BotonAyuda_red
        '
        Me.BotonAyuda_red.Location = New System.Drawing.Point(399, 19)
        Me.BotonAyuda_red.Name = "BotonAyuda_red"
        Me.BotonAyuda_red.Size = New System.Drawing.Size(281, 81)
        Me.BotonAyuda_red.TabIndex = 29
        Me.BotonAyuda_red.WebAyuda = "https://ayuda.example/"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ct_Drogueria)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 100)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Nombre de la Drogueria:"
        Me.GroupBox1.Visible = False
        '
        'ct_Drogueria
        '
        Me.ct_Drogueria.Location = New System.Drawing.Point(3, 54)
        Me.ct_Drogueria.Name = "ct_Drogueria"
        Me.ct_Drogueria.ReadOnly = True
        Me.ct_Drogueria.Size = New System.Drawing.Size(349, 30)
        Me.ct_Drogueria.TabIndex = 19
        Me.ct_Drogueria.Text = "Drogueria Ejemplo"
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.Yellow
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmd_Salir.Location = New System.Drawing.Point(440, 20)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(233, 80)
        Me.cmd_Salir.TabIndex = 27
        Me.cmd_Salir.Text = "VOLVER"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'frmConexionBDTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1146, 633)
        Me.Controls.Add(Me.SeparacionH2)
        Me.Controls.Add(Me.fr_menu)
        Me.Controls.Add(Me.SeparacionH1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 720)
        Me.Name = "frmConexionBDTPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confiugración BD TPV ADMIN"
        Me.SeparacionH1.ResumeLayout(False)
        Me.SeparacionH1.PerformLayout()
        Me.fr_menu.ResumeLayout(False)
        Me.SeparacionH2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SeparacionH1 As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents fr_menu As Panel
    Friend WithEvents lblNota2 As Label
    Friend WithEvents lblCarpeta As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblDetalles As Label
    Friend WithEvents cmdCrearConexion As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents SeparacionH2 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ct_Drogueria As TextBox
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents BotonAyuda_red As BotonAyuda.BotonAyuda
End Class
End Namespace

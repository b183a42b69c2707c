Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fr_SeparacionH2 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.lblNomPrograma = New System.Windows.Forms.Label()
        Me.tmrResalto = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3.SuspendLayout()
        Me.fr_SeparacionH2.SuspendLayout()
        Me.fr_SeparacionH1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(4484, 4488)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(4492, 4496)
        Me.Panel3.TabIndex = 4500
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 4504.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(4524, 4528)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(4532, 4536)
        Me.Label1.TabIndex = 4540
        Me.Label1.Text = "Haga un llamamiento febril al desarrollo de tareas y responsabilidades enteramen" &
    "te distintas a las suyas."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 4544.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(4564, 4568)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(4572, 4576)
        Me.Label8.TabIndex = 4580
        Me.Label8.Text = "Esté seguro de que Vd. Sabe exactamente el mensaje que quiere transmitir y a quie" &
    "n está dirigido."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 4584.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(4604, 4608)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(4612, 4616)
        Me.Label2.TabIndex = 4620
        Me.Label2.Text = "Los grandes rompimientos solo pueden tener lugar cuando hay grandes retos."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fr_SeparacionH2
        '
        Me.fr_SeparacionH2.BackColor = System.Drawing.Color.Gray
        Me.fr_SeparacionH2.Controls.Add(Me.Button3)
        Me.fr_SeparacionH2.Location = New System.Drawing.Point(4628, 4632)
        Me.fr_SeparacionH2.Name = "fr_SeparacionH2"
        Me.fr_SeparacionH2.Size = New System.Drawing.Size(4636, 4640)
        Me.fr_SeparacionH2.TabIndex = 4644
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 4652.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(4676, 4680)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(4684, 4688)
        Me.Button3.TabIndex = 4692
        Me.Button3.Text = "Siguiente mensaje..."
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.Gray
        Me.fr_SeparacionH1.Controls.Add(Me.lblNomPrograma)
        Me.fr_SeparacionH1.Location = New System.Drawing.Point(4704, 4708)
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        Me.fr_SeparacionH1.Size = New System.Drawing.Size(4712, 4716)
        Me.fr_SeparacionH1.TabIndex = 4720
        '
        'lblNomPrograma
        '
        Me.lblNomPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 4724.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomPrograma.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNomPrograma.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomPrograma.Location = New System.Drawing.Point(4744, 4748)
        Me.lblNomPrograma.Name = "lblNomPrograma"
        Me.lblNomPrograma.Size = New System.Drawing.Size(4752, 4756)
        Me.lblNomPrograma.TabIndex = 4760
        Me.lblNomPrograma.Text = "Taste - Desktop"
        Me.lblNomPrograma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrResalto
        '
        Me.tmrResalto.Enabled = True
        Me.tmrResalto.Interval = 4772
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(4776.0!, 4780.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(4788, 4792)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.fr_SeparacionH2)
        Me.Controls.Add(Me.fr_SeparacionH1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel3.ResumeLayout(False)
        Me.fr_SeparacionH2.ResumeLayout(False)
        Me.fr_SeparacionH1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents fr_SeparacionH2 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents fr_SeparacionH1 As Panel
    Friend WithEvents lblNomPrograma As Label
    Friend WithEvents tmrResalto As Timer
End Class
End Namespace

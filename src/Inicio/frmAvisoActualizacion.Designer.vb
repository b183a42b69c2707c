Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAvisoActualizacion
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frAviso = New System.Windows.Forms.Panel()
        Me.lblAviso = New System.Windows.Forms.Label()
        Me.cmdActualizar = New System.Windows.Forms.Button()
        Me.cmdMasTarde = New System.Windows.Forms.Button()
        Me.frAviso.SuspendLayout()
        Me.SuspendLayout()
        '
        'frAviso
        '
        Me.frAviso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.frAviso.Controls.Add(Me.lblAviso)
        Me.frAviso.Controls.Add(Me.cmdActualizar)
        Me.frAviso.Controls.Add(Me.cmdMasTarde)
        Me.frAviso.Location = New System.Drawing.Point(0, 0)
        Me.frAviso.Name = "frAviso"
        Me.frAviso.Size = New System.Drawing.Size(420, 140)
        '
        'lblAviso
        '
        Me.lblAviso.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAviso.Location = New System.Drawing.Point(12, 12)
        Me.lblAviso.Name = "lblAviso"
        Me.lblAviso.Size = New System.Drawing.Size(396, 70)
        Me.lblAviso.Text = "Hay una actualización del programa disponible. ¿Desea actualizar ahora?"
        Me.lblAviso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdActualizar
        '
        Me.cmdActualizar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdActualizar.Location = New System.Drawing.Point(110, 95)
        Me.cmdActualizar.Name = "cmdActualizar"
        Me.cmdActualizar.Size = New System.Drawing.Size(95, 32)
        Me.cmdActualizar.TabIndex = 0
        Me.cmdActualizar.Text = "Actualizar"
        '
        'cmdMasTarde
        '
        Me.cmdMasTarde.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdMasTarde.Location = New System.Drawing.Point(215, 95)
        Me.cmdMasTarde.Name = "cmdMasTarde"
        Me.cmdMasTarde.Size = New System.Drawing.Size(95, 32)
        Me.cmdMasTarde.TabIndex = 1
        Me.cmdMasTarde.Text = "Más tarde"
        '
        'frmAvisoActualizacion
        '
        Me.AcceptButton = Me.cmdActualizar
        Me.CancelButton = Me.cmdMasTarde
        Me.ClientSize = New System.Drawing.Size(420, 140)
        Me.Controls.Add(Me.frAviso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAvisoActualizacion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualización disponible"
        Me.frAviso.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents frAviso As System.Windows.Forms.Panel
    Friend WithEvents lblAviso As System.Windows.Forms.Label
    Friend WithEvents cmdActualizar As System.Windows.Forms.Button
    Friend WithEvents cmdMasTarde As System.Windows.Forms.Button
End Class
End Namespace

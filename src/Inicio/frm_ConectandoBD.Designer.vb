Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_ConectandoBD
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Label
End Class
End Namespace

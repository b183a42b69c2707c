Namespace Inicio
Partial Class frmSolicitar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the form's controls as Friend WithEvents fields: a timer, labels, text boxes,
    ''' panels, buttons, a list box, a picture box, a progress bar and radio buttons. Because each
    ''' field is WithEvents, a handler with a Handles clause naming it is attached to whatever
    ''' control the field holds, and is detached when the field is reassigned or set to Nothing.
    ''' Every field starts as Nothing until code assigns it.
    ''' </summary>
    Friend WithEvents tmrEspera As Timer
    Friend WithEvents LblInfo_Zoom2 As Label
    Friend WithEvents lblInfo_bandera As Label
    Friend WithEvents LblInfo_Zoom1 As Label
    Friend WithEvents LblInfo_Zoom4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtAutorizacion As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNombre As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmdEnvio As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents LblInfo_Zoom3 As Label
    Friend WithEvents lblinfo As Label
    Friend WithEvents lblFin As Label
    ''' <summary>
    ''' Friend makes these fields reachable from any code in the same assembly, so renaming or
    ''' removing one can break code outside this class.
    ''' </summary>
    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents Frame4 As Panel
    Friend WithEvents lbIdiomas As ListBox
    Friend WithEvents fr_Zoom4 As Button
    Friend WithEvents fr_Zoom3 As Button
    Friend WithEvents fr_Zoom2 As Button
    Friend WithEvents fr_Zoom1 As Button
    Friend WithEvents ImagenTitulo As Button
    Friend WithEvents fr_botones As Panel
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents lblTitulo As Label
    Friend WithEvents frHijo As Panel
    Friend WithEvents fr_Principal As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents frEspera As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents pgEspera As ProgressBar
    Friend WithEvents txtOtros As TextBox
    Friend WithEvents rbOtros As RadioButton
    Friend WithEvents rbCambioFormateo As RadioButton
    Friend WithEvents rbRenovacion As RadioButton
    Friend WithEvents rbNuevaCompra As RadioButton
    Friend WithEvents PanelTeclado As Panel
    Friend WithEvents bt_8 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents bt_9 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents bt_6 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents bt_5 As Button
End Class
End Namespace

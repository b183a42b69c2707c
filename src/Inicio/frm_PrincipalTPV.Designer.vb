Namespace Inicio
Partial Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form


    Friend WithEvents Label4 As Label
    Friend WithEvents tmrResaltoTipoLicencia As Timer
    Friend WithEvents ct_tpvTallaColor As TextBox
    Friend WithEvents ct_tpvPeluqueria As TextBox
    Friend WithEvents btBonos As Button
    Friend WithEvents gridTiposLicencia As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents tmrResaltoBasico As Timer
    Friend WithEvents lblTerminal As Label
    Friend WithEvents ct_tpvEstetica As TextBox
    Friend WithEvents ct_tpvPanaderia As TextBox
    Friend WithEvents ct_tpvClinicas As TextBox
    Friend WithEvents ct_tpvSupermercados As TextBox
    Friend WithEvents ct_tpvZapateria As TextBox

    Friend WithEvents cmdClinicas As Button
    Friend WithEvents btComisiones As Button
    Friend WithEvents cmdHistorialClinico As Button
    Friend WithEvents lblActualizaciones As Label
    Friend WithEvents lblIDAzure As Label
    Friend WithEvents ct_TpvPasteleria As TextBox
    Friend WithEvents ct_TpvPerfumeria As TextBox
    Friend WithEvents ct_TpvCanina As TextBox
    Friend WithEvents ct_tpvJoyerias As TextBox
    Friend WithEvents tmr_Promo_1 As Timer
    Friend WithEvents lblComprados As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmdComprarPromo As Button
    Friend WithEvents frPromocion_1 As Panel
    Friend WithEvents lblHoras As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lblDescuento As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents tmr_Promo_Mov As Timer
    Friend WithEvents lblBanner As Label
    Friend WithEvents TmrBanner As Timer
    Friend WithEvents PanelPellarixSoft As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents lblNomComercialGS As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents bt_controlhorario As Button
    Friend WithEvents btSMS As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents imgQrSolver As PictureBox
    Friend WithEvents fr_SeparacionPaneles As Panel
    Friend WithEvents frEspera As Panel
    Friend WithEvents lblinfo As Label
    Friend WithEvents lblFin As Label
End Class
End Namespace

Imports System.ComponentModel
Imports Buscar_Actualizaciones
Imports Caja
Imports Caja_TPV
Imports Utilidades
Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    Private _activePanel As Object
    Private _utilities As Utilidades.Utilidades1
    Private _estadoLicencia As Integer

    Private _lastClockUpdate As DateTime

    Friend WithEvents avisoPromo_1 As frmPromocion_1

    Private _avisoLimiteMostrado As Boolean
    Private _hasVeriFactu As Boolean

#Region "Variables Utilidades"
    Dim _resizer As Utilidades.Redimensionar
    Dim _colorizer As Utilidades.Colorear
    Dim _languages As Utilidades.Idiomas
    Dim _formWidth As Double
    Dim _formHeight As Double
    Dim _connectionInfo As String
    Dim _database As ConexionBD


#End Region

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents Frame4 As Panel
    Friend WithEvents fr_Zoom4 As Button
    Friend WithEvents fr_Zoom3 As Button
    Friend WithEvents fr_Zoom2 As Button
    Friend WithEvents fr_Zoom1 As Button
    Friend WithEvents lblTitulo As Label
    Friend WithEvents frHijo As Panel
    Friend WithEvents fr_SeparacionV As Panel
    Friend WithEvents LblInfo_Zoom1 As Label
    Friend WithEvents LblInfo_Zoom4 As Label
    Friend WithEvents LblInfo_Zoom3 As Label
    Friend WithEvents LblInfo_Zoom2 As Label
    Friend WithEvents lblInfo_bandera As Label
    Friend WithEvents fr_menu As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents fr_SeparacionH2 As Panel
    Friend WithEvents cmdConfiguracion As Button
    Friend WithEvents btComisiones As Button
    Friend WithEvents btListados As Button
    Friend WithEvents btStock As Button
    Friend WithEvents btBonos As Button
    Friend WithEvents btAgenda As Button
    Friend WithEvents btCaja As Button
    Friend WithEvents btMantenimiento As Button
    Friend WithEvents tmr_Reloj As Timer
    Friend WithEvents btSMS As Button
    Friend WithEvents btClientesDeuda As Button
    Friend WithEvents btAcercaDe As Button
    Friend WithEvents cmd_NivelesAcceso As Button
    Friend WithEvents fr_Reloj As Panel
    Friend WithEvents lbl_Reloj As Label
    Friend WithEvents fr_SeparacionH3 As Panel
    Friend WithEvents lbIdiomas As ListBox
    Friend WithEvents tmrIdiomas As Timer
    Friend WithEvents lblIdioma As Label
    Friend WithEvents tmrMovimiento As Timer
    Friend WithEvents LineaW8 As Panel
    Friend WithEvents cmdGraficos As Button
    Friend WithEvents tmrInfo As Timer
    Friend WithEvents frMarquesina As Panel
    Friend WithEvents tmrMovInfo As Timer
    Friend WithEvents cmdTipoRegistro As Panel
    Friend WithEvents lblTipoReg As Label
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents cmd_Ayuda As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents cmd_Terminal As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents cmd_usuario As Panel
    Friend WithEvents lblUsuario As Label
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents cmd_Hora As Panel
    Friend WithEvents lblHora As Label
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents frExtras As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents frInfoEmpleado As Panel
    Friend WithEvents lblInfoEmpleado As Label
    Friend WithEvents PictureBox23 As PictureBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents lbl_hora_2 As Label
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents btAyuda As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents PictureBox25 As PictureBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents lblTipoReg_2 As Label
    Friend WithEvents PictureBox26 As PictureBox
    Friend WithEvents tmrExtras As Timer
    Friend WithEvents cmdComprar As Button
    Friend WithEvents cmdRegistrar As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents frImagenesMarquesina As Panel
    Friend WithEvents picPrincipal2 As PictureBox
    Friend WithEvents picPrincipal1 As PictureBox
    Friend WithEvents tmrMovMarquesina As Timer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ct_zapateria As TextBox
    Friend WithEvents ct_Panaderia As TextBox
    Friend WithEvents ct_supermercado As TextBox
    Friend WithEvents ct_textil As TextBox
    Friend WithEvents ct_Clinicas As TextBox
    Friend WithEvents TxtSpa As TextBox
    Friend WithEvents ct_Drogueria As TextBox
    Friend WithEvents ct_Estetica As TextBox
    Friend WithEvents ct_Peluqueria As TextBox
    Friend WithEvents cmdClinicas As Button
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblPrograma As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdSalirHora As Button
    Friend WithEvents cmdEmails As Button
    Friend WithEvents Tarea As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents lblIDAzure As Label
    Friend WithEvents frPromocion_1 As Panel
    Friend WithEvents lblHoras As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lblDescuento As Label
    Friend WithEvents tmr_Promo_1 As Timer
    Friend WithEvents cmdComprarPromo As Button
    Friend WithEvents lblComprados As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lbl_Telefonos As Label
    Friend WithEvents lblBanner As Label
    Friend WithEvents TmrBanner As Timer
    Friend WithEvents cmdFacturaE As Button
    Friend WithEvents bt_controlhorario As Button
    Friend WithEvents cmdAyuda As Button
    Friend WithEvents cmdHora As Button
    Friend WithEvents cmdEmpleado As Button
    Friend WithEvents cmdConectarEnRed As Button
    Friend WithEvents cmdRegistro As Button
    Friend WithEvents imgQrSolver As PictureBox
    Friend WithEvents cmdAsistencia As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents frEspera As Panel
    Friend WithEvents lblinfo As Label
    Friend WithEvents lblFin As Label
    Friend WithEvents tmrEspera As Timer
    Friend WithEvents cmdWhatsApp As Button
    Friend WithEvents cmdActualizar As Button
    Friend WithEvents frComprar As Panel
    Friend WithEvents Button5 As Button
    Friend WithEvents lblAudio11 As Label
    Friend WithEvents lblAudio10 As Label
    Friend WithEvents lblAudio9 As Label
    Friend WithEvents lblAudio8 As Label
    Friend WithEvents lblAudio7 As Label
    Friend WithEvents lblAudio6 As Label
    Friend WithEvents lblAudio5 As Label
    Friend WithEvents lblAudio4 As Label
    Friend WithEvents lblAudio3 As Label
    Friend WithEvents lblAudio2 As Label
    Friend WithEvents lblAudio1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents cmdComoComprar As Button
    Friend WithEvents LocucionVozMini11 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini10 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini9 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini8 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini7 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini6 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini5 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini4 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini3 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini2 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini1 As LocucionVoz.LocucionVozMini
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents LocucionVoz1 As LocucionVoz.LocucionVoz
    Friend WithEvents cmdAsistenteIA As Button
    Friend WithEvents lbldiseñonuevo As Label

End Class
End Namespace

' Declares the fields of a Windows Forms window: helper objects of types Redimensionar, Colorear
' and Idiomas, a stored width and height, a session key, the child controls it shows, and a count,
' a helper, a timestamp, a string and two flags. Each field starts at its type's default until it
' is assigned.
Imports Utilidades
Imports Caja_Textil
Imports Caja_TPV
Imports Caja

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Private _resizer As Redimensionar
    Private _colorer As Colorear
    Private _languages As Idiomas
    ''' <summary>
    ''' Being Double, the width and height can hold fractional sizes, and both start at 0.
    ''' </summary>
    Private _formWidth As Double
    Private _formHeight As Double
    ''' <summary>
    ''' Starts as Nothing, not as an empty string.
    ''' </summary>
    Private _sessionKey As String

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These fields are declared WithEvents, so assigning a control to one attaches every handler
    ''' that names that field in a Handles clause. The same assignment detaches those handlers from
    ''' the previously assigned control.
    ''' </summary>
    Friend WithEvents SeparacionH2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ct_Drogueria As TextBox
    Friend WithEvents SeparacionH1 As Panel
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents lblTitulo As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents cmdGraficos As Button
    Friend WithEvents btClientesDeuda As Button
    Friend WithEvents btAcercaDe As Button
    Friend WithEvents cmd_NivelesAcceso As Button
    Friend WithEvents cmdConfiguracion As Button
    Friend WithEvents btListados As Button
    Friend WithEvents btStock As Button
    Friend WithEvents btAgenda As Button
    Friend WithEvents btCaja As Button
    Friend WithEvents btMantenimiento As Button
    Friend WithEvents lblInfoPrograma As Label
    Friend WithEvents lblInfoLicencia As Label
    Friend WithEvents cmdTipoLicencia As Button
    Friend WithEvents cmdTienda As Button
    Friend WithEvents cmdActivarLicencia As Button
    Friend WithEvents cmdCondiciones As Button
    Friend WithEvents cmdConectarRed As Button
    Friend WithEvents cmdAsistencia As Button
    Friend WithEvents PanelTPV As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdActivarBasico As Button
    Friend WithEvents lblGratuita As Label
    Friend WithEvents cmdEmails As Button
    Friend WithEvents frTipoLicencia As Panel
    Friend WithEvents cmdSalirTipoLicencia As Button
    Friend WithEvents lblTipoLicencia As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents cmdPasarBasico As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblNomUsuario As Label
    Friend WithEvents PanelMelsaRex As Panel

    ''' <summary>
    ''' Starts at 0 for each new instance of the form.
    ''' </summary>
    Private _retryCount As Integer
    Private _licenseHelper As Utilidades.Utilidades1
    ''' <summary>
    ''' Holds Date.MinValue until it is assigned.
    ''' </summary>
    Private _lastCheckTime As Date

    ''' <summary>
    ''' Starts as Nothing, while both flags below start as False.
    ''' </summary>
    Private _storedValue As String
    Private _isLoaded As Boolean
    Private _hasVeriFactu As Boolean

End Class
End Namespace

' Sets up a registration form so that it shares a database connection with the rest of the
' application and adapts that form to the screen. The first constructor takes a connection and its
' settings from the caller. The parameterless one reads its settings from StringTable and opens
' its own connection through ConexionBD. Both constructors end in lanzarPrincipal. That method
' builds the controls and then resizes and colours them.
Imports Utilidades
Imports AccessDatabase

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

    Dim _launchThread As System.Threading.Thread
#Region "Declaraciones"
    Private _dbConnection As OleDb.OleDbConnection
    Dim _disk As String
    Dim _loginDomain As String
    Dim _diskProcedureKey As String
    Dim _colorizer As Colorear
    Dim _appInfo As String
    Dim _resizer As Redimensionar

    Dim _machineId As String

    ''' <summary>
    ''' Both constructors overwrite this initializer. VB runs field initializers before the
    ''' constructor body.
    ''' </summary>
    Dim _isTrialAllowed As Boolean = (PayloadReader.GetInt(33088) <> 0)

    Private _components As System.ComponentModel.IContainer
    Friend WithEvents Button1 As Button
    Friend WithEvents cmdCondiciones As Button
    Friend WithEvents fr_botones As Panel
    Friend WithEvents cmdRecuperacion As Button
    Friend WithEvents cmdAyuda As Button
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents FifthPart As TextBox
    Friend WithEvents FourthPart As TextBox
    Friend WithEvents ThirdPart As TextBox
    Friend WithEvents SecondPart As TextBox
    Friend WithEvents FirstPart As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Bandera As PictureBox
    Friend WithEvents lblTitulo As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents cmdRegistrar As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents ImagenTitulo As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents cmdSolicitar As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents lblAvisoHora As Label
    Friend WithEvents frInsertarRegistro As Panel
    Friend WithEvents frConfirmacion As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents frHijo As Panel

    Private _connectionManager As ConexionBD
    ''' <summary>
    ''' Fixed when the form is built. No constructor changes it.
    ''' </summary>
    Dim _accessLevel As Integer = PayloadReader.GetInt(33092)
    Dim _adminMode As Boolean = (PayloadReader.GetInt(33096) <> 0)
    Dim _activationStatus As String = ""
    Dim _licenseType As String = ""
    Private _licenseHelper As Utilidades1
    Dim _externalMode As Boolean = (PayloadReader.GetInt(33100) <> 0)
    Private _lastRecord As String = ""
    Private _lastFilter As String = ""
    Private _lastSearch As String = ""

    ''' <summary>
    ''' Uses the caller's connection as given and wraps it in a new ConexionBD. The value of
    ''' idiomaTrad is stored in _machineId.
    ''' </summary>
    Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal procAzure As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String, Optional ByVal _IntroducirNumero As Boolean = False)

        _dbConnection = conexion
        _connectionManager = New ConexionBD(_dbConnection)
        _disk = disco
        _loginDomain = proc
        ' This is assigned through the type name, so it is shared. The most recently constructed
        ' form decides the value for every other user of RegistrationHelper.
        RegistrationHelper.FileSuffix = procAzure
        _machineId = idiomaTrad
        ' The key is a plain concatenation. A disk of "D" with a domain of "ABC" gives "DABC".
        _diskProcedureKey = _disk & _loginDomain
        Me._isTrialAllowed = _IntroducirNumero

        Me._resizer = tamaño
        lanzarPrincipal()
    End Sub
    ''' <summary>
    ''' Opens its own connection instead of receiving one, and builds its own Redimensionar.
    ''' </summary>
    Sub New()

        _disk = StringTable.GetString2(59559)
        _loginDomain = StringTable.GetString2(59580)
        RegistrationHelper.FileSuffix = StringTable.GetString2(59601)

        _diskProcedureKey = _disk & _loginDomain
        _isTrialAllowed = (PayloadReader.GetInt(33120) <> 0)

        _connectionManager = ConexionBD.AbrirConexion()
        ' Taking the connection from the manager keeps both fields pointing at the same
        ' connection.
        _dbConnection = _connectionManager._conexion

        ' This needs _disk and _loginDomain, so they must be assigned first.
        _resizer = New Redimensionar(_dbConnection, _disk, _loginDomain)
        lanzarPrincipal()

    End Sub

    ''' <summary>
    ''' Callers must set _connectionManager, _dbConnection and _resizer beforehand, because every
    ''' step here reads them.
    ''' </summary>
    Sub lanzarPrincipal()
        InitializeComponent()

        _appInfo = RegistrationHelper.GetDatabaseName(_connectionManager._conexion)
        ' Passes the form's designed size together with the size of the primary screen's working
        ' area.
        Me._resizer.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height, (PayloadReader.GetInt(30764) <> 0))

        ' The key joins the assembly name and the form's Name. Name is set by InitializeComponent,
        ' so this has to run after it.
        _colorizer = New Colorear(_dbConnection, _disk, _loginDomain, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & StringTable.GetString2(3441) & Name)
        _colorizer.ColorearFormulario(Me)
    End Sub

#End Region
End Class
End Namespace

' Sets up the main point-of-sale form. The constructor initializes the controls and runs a check
' built from a connection string. When that string holds a marker, it swaps the icon and the
' visible panel. It then sets the program-name labels, colours and resizes the form, and loads the
' interface language. The database wrapper, resizer and colorer are shared state, so they must
' exist before the methods that use them. InitializeLanguage translates the form only when the
' stored language value differs from the default.
Imports Utilidades
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Dim _dbConnection As Utilidades.ConexionBD = New Utilidades.ConexionBD(DatabaseHelper.Connection)
    Private _elapsedTicks As Long = PayloadReader.ReadInt32(30368)
    Private _bannerText As String = ""
    Private _cachedText As String = ""
    Private _qrBackColorArgb As Integer = Color.FromArgb(PayloadReader.ReadInt32(30372), PayloadReader.ReadInt32(30376), PayloadReader.ReadInt32(30380), PayloadReader.ReadInt32(30384)).ToArgb()
    Private _qrForeColorArgb As Integer = Color.FromArgb(PayloadReader.ReadInt32(30388), PayloadReader.ReadInt32(30392), PayloadReader.ReadInt32(30396), PayloadReader.ReadInt32(30400)).ToArgb()
    Private _commercialName As String = ""
    Private _elapsedSeconds As Double = PayloadReader.ReadDouble(30404)

    Public Sub New()

        InitializeComponent()
        CargarDatosTipoPrograma()

        Dim txt_SQL_R_Conex As String = StringTable.ReadPrefixedString(732)
        Dim alerts As LicenseChecker
        alerts = New LicenseChecker(txt_SQL_R_Conex, DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        alerts.CheckLicense()


        ' When the connection string contains the marker, PanelMelsaRex is moved onto PanelTPV's
        ' position and payload values set which of the two is shown.
        If txt_SQL_R_Conex.Contains(StringTable.ReadPrefixedString(3095)) Then

            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_PrincipalTPV))
            Me.Icon = CType(resources.GetObject(StringTable.ReadPrefixedString(53212)), System.Drawing.Icon)

            PanelMelsaRex.Location = PanelTPV.Location
            PanelTPV.Visible = PayloadReader.ReadInt32(30412) <> 0
            PanelMelsaRex.Visible = PayloadReader.ReadInt32(30416) <> 0
            lblNomComercialGS.Text = DatabaseHelper.GetProgramName()
        End If


        lblInfoPrograma.Text = DatabaseHelper.GetProgramName() & StringTable.ReadPrefixedString(53239)
        Label1.Text = DatabaseHelper.GetProgramName()

        _resizer = New Redimensionar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        ' _colorer must be assigned before ColorearME runs below, otherwise that call would hit a
        ' null reference.
        _colorer = New Colorear(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, StringTable.ReadPrefixedString(38562) & Me.Name)

        ColorearME()


        ' _formWidth and _formHeight go to the resizer, and after resizing they are overwritten
        ' with the form's actual size, so later code sees the current dimensions.
        _resizer.ObtenerDimensiones(_formWidth, _formHeight)
        _resizer.CambiarTamaño(Me, Me.Width, Me.Height, _formWidth, _formHeight, PayloadReader.ReadInt32(30420) <> 0)
        _formWidth = Me.Width
        _formHeight = Me.Height


        InitializeLanguage()

    End Sub

    Public Sub ColorearME()
        _colorer.ColorearFormulario(Me)
        ' The white background is set after the colorer runs, so it replaces whatever colour the
        ' colorer gave the form itself.
        Me.BackColor = Color.White
    End Sub

    Private Sub InitializeLanguage()
        Dim SQL As String = ""

        _sessionKey = StringTable.ReadPrefixedString(3444)
        '''''''''''' Coje el idioma 
        SQL = StringTable.ReadPrefixedString(18697)
        Dim DR As DataTableReader
        DR = _dbConnection.ConsultaBD_DataTableReader(SQL)
        If DR.Read = True Then
            ' A null column falls back to the default key, and a value of the payload-given length
            ' is reset to it as well.
            _sessionKey = IIf(IsDBNull(DR.Item(StringTable.ReadPrefixedString(18752))) = True, StringTable.ReadPrefixedString(3444), DR.Item(StringTable.ReadPrefixedString(18752)))
            If _sessionKey.Length = PayloadReader.ReadInt32(20476) Then
                _sessionKey = StringTable.ReadPrefixedString(3444)
            End If
        End If

        ' If no row was read or the key stayed at the default, translation is skipped and the form
        ' keeps its current texts.
        If _sessionKey <> StringTable.ReadPrefixedString(3444) Then
            _languages = New Utilidades.Idiomas
            _languages.TraducirFormulario(DatabaseHelper.Connection, Me)
        End If

    End Sub


End Class
End Namespace

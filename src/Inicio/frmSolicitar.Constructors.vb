' Builds a request form whose caption is either a cleaned identifier passed in by the caller or a
' key built from the database name, disk and processor values. Both constructors fill the shared
' fields first, then derive DatabaseName, then set Caption, and end in lanzarPrincipal, which sets
' up the controls, colors, size and translation. BuildCaption depends on DatabaseName, so it has
' to be computed first.
Imports System.IO
Imports Utilidades
Imports AccessDatabase

Namespace Inicio
Partial Public Class frmSolicitar
    Inherits Form

    Private Initials As New Utilidades.VariablesIniciales

    Private Reason As String = ""


#Region "constructores"
    ''' <summary>
    ''' Reuses the caller's connection. A supplied id is used only when it is longer than a
    ''' configured length; otherwise the caption is computed.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar,
                   ByVal idiomaTrad As String, Optional id As String = "")
        Me._dbConnection = conexion
        _connectionManager = New ConexionBD(Me._dbConnection)
        Me.Disk = disco
        Me.Processor = proc
        Me.Resizer = tamaño
        Me.Language = idiomaTrad
        DiskProcessor = Me.Disk + Me.Processor
        ' DatabaseName has to be set before BuildCaption runs, because BuildCaption passes it on.
        DatabaseName = obtenerNombreBD()

        If id.Length > PayloadReader.GetInt(9128) Then
            Me.Caption = CleanId(id)
        Else
            Me.Caption = BuildCaption()
        End If


        lanzarPrincipal()
    End Sub
    ''' <summary>
    ''' Opens its own connection and locates the disk and processor values itself. Language is set
    ''' to the value that ApplyTranslation treats as needing no translation.
    ''' </summary>
    Public Sub New()

        _connectionManager = ConexionBD.AbrirConexion()
        _dbConnection = _connectionManager._conexion


        Me.Disk = Initials.Codis
        Dim procesador As String = ""
        Me.Processor = Initials.localizarProcesador(procesador)
        Me.Resizer = New Utilidades.Redimensionar(_dbConnection, Disk, Processor)
        'cargamos las variables del color
        Colorer = New Utilidades.Colorear(_dbConnection, Disk, Processor,
                System.Reflection.Assembly.GetExecutingAssembly.GetName.Name &
                StringTable.GetString2(3441) & Me.Name)

        Language = StringTable.GetString2(3444)
        DiskProcessor = Me.Disk + Me.Processor
        DatabaseName = obtenerNombreBD()

        'Obtenemos la id de la empresa seleccionada.

        Caption = BuildCaption()

        lanzarPrincipal()
    End Sub
    ''' <summary>
    ''' Trims the id and removes every occurrence of two configured substrings.
    ''' </summary>
    Private Function CleanId(ByVal cod As String) As String
        Dim cadena As String = cod
        cadena = Trim(cadena)
        cadena = cadena.Replace(StringTable.GetString2(9640), "")
        cadena = cadena.Replace(StringTable.GetString2(3441), "")
        Return cadena
    End Function
    ''' <summary>
    ''' The key from RegistrationHelper gets a suffix for one license type, or for a second type
    ''' only when ObtenerEmpeceComo is true. The first value assigned to tipoLic is always
    ''' overwritten.
    ''' </summary>
    Private Function BuildCaption() As String
        Dim devolver As String
        devolver = RegistrationHelper.BuildLicenseKey(DatabaseName, Disk, Processor, _connectionManager)

        Dim tipoLic As Integer = PayloadReader.GetInt(4820)
        Dim Utilidades As New Utilidades1(_connectionManager, Disk, Processor, DatabaseName, DatabaseHelper.AppDirectory)
        tipoLic = Utilidades.ObtenerTipoLic
        If tipoLic = PayloadReader.GetInt(4824) Or (tipoLic = PayloadReader.GetInt(4828) And Utilidades.ObtenerEmpeceComo()) Then
            devolver = devolver & StringTable.GetString2(9643)
        End If


        Return devolver
    End Function
#End Region

#Region "funciones"
    ''' <summary>
    ''' Takes one piece of the data source file name, split on a separator. If the connection string
    ''' contains either marker, the connection's Database is used instead, and the result is
    ''' uppercased.
    ''' </summary>
    Public Function obtenerNombreBD() As String
        Dim nombre As String = ""
        nombre = Split(Path.GetFileName(_dbConnection.DataSource), StringTable.GetString2(9648), PayloadReader.GetInt(4832), CType(PayloadReader.GetInt(4836), CompareMethod))(PayloadReader.GetInt(4840))
        If LCase(_dbConnection.ConnectionString).Contains(StringTable.GetString2(9651)) Or LCase(_dbConnection.ConnectionString).Contains(StringTable.GetString2(9660)) Then
            nombre = _dbConnection.Database
        End If
        Return UCase(nombre)
    End Function
    ''' <summary>
    ''' InitializeComponent runs first because the later steps read or change controls, such as
    ''' cmd_Salir.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        Colorer = New Utilidades.Colorear(_dbConnection, Disk, Processor,
                    System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & StringTable.GetString2(3441) & Me.GetType.ToString)
        Colorer.ColorearFormulario(Me)
        Resizer.ObtenerDimensiones(Me.Width, Me.Height)
        Resizer.CambiarTamaño(Me,
                MyBase.Width, MyBase.Height, Width, Height, PayloadReader.GetInt(4844) <> 0)
        Width = MyBase.Width
        Height = MyBase.Height
        ApplyTranslation()
        TextColor = Colorer.Obtenercolorletra
        BorderColor = cmd_Salir.FlatAppearance.BorderColor

    End Sub
#End Region

#Region "Traducir Formulario"
    ''' <summary>
    ''' Skipped when Language equals the default value.
    ''' </summary>
    Private Sub ApplyTranslation()
        If Not Language = StringTable.GetString2(3444) Then
            Translator = New Utilidades.Idiomas
            Translator.TraducirFormulario(_dbConnection, Me)
        End If
    End Sub

#End Region
End Class
End Namespace

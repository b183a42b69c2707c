Imports System.Data.OleDb
Imports System.IO.File
Imports System.Threading
Imports Utilidades

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Presentacion
    Inherits System.Windows.Forms.Form

    Private _connection As OleDbConnection
    Private _colorizer As Colorear
    Private _initialVariables As New VariablesIniciales
    Private _discNumber As String
    Private _processor As String

    Private _marqueeImageA As New PictureBox
    Private _marqueeImageB As New PictureBox
    Private _selectedSite As DownloadSite
    Private _database As ConexionBD
    ''' <summary>
    ''' Field initializers run before the constructor body, so this flag is fixed once per instance;
    ''' any nonzero stored value gives True.
    ''' </summary>
    Private _loadingFlags As Boolean = AccessDatabase.PayloadReader.GetInt(16780) <> 0

    ''' <summary>
    ''' Takes the caller's connection, disc number and processor; the connection is only stored
    ''' here, never opened or closed.
    ''' </summary>
    Public Sub New(con As OleDbConnection, _disco_num As String, _proc As String)

        ' Iniciar Variables globales
        Me._discNumber = _disco_num
        ' Both values are set before InitializeComponent so they are already filled when the
        ' colorizer below receives them.
        Me._processor = _proc

        ' Llamada necesaria para el Diseñador
        InitializeComponent()

        ' Añadir cualquier inicialización después de la llamada a InitializeComponent().
        Me._connection = con
        ' Runs after InitializeComponent so the form's controls exist when ColorearFormulario
        ' colours them. The last argument joins the assembly name, a table string and this form's
        ' Name.
        _colorizer = New Utilidades.Colorear(Me._connection, Me._discNumber, Me._processor, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & AccessDatabase.StringTable.GetString2(3441) & Me.Name)
        _colorizer.ColorearFormulario(Me)
        ' Any nonzero stored value keeps the window above others. It is read only once, at
        ' creation, so later changes do not reach an open window.
        Me.TopMost = AccessDatabase.PayloadReader.GetInt(16784) <> 0

    End Sub

End Class
End Namespace

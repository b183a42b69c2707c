' A dialog that shows the database path taken from a connection string and lets the user pick a
' database file or open helper files from the application folder. The caller reads the outcome
' through DialogResult: OK only after a file is chosen, Cancel on exit. Helper files are started
' through the shell without waiting for them.
Imports System.Data.OleDb
Imports AccessDatabase

Namespace Inicio
Public Class frm_AvisoConexionTPV
    Dim rutaBD As String
    Dim conexion As OleDbConnection

    Public Sub New(cadenaConexion As String)

        Me.InitializeComponent()
        ' Removes the provider prefix without regard to case and the trailing options with case,
        ' so "Provider=...;Data Source=C:\a.accdb; Jet OLEDB:..." leaves "C:\a.accdb".
        Dim conex As String = Replace(cadenaConexion, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=", "", , , CompareMethod.Text)
        conex = Replace(conex, "; Jet OLEDB:Engine Type=5;Persist Security Info=False", "")
        lblRuta.Text = conex
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdCrearConexion_Click(sender As Object, e As EventArgs) Handles cmdCrearConexion.Click
        Dim datos As New DatosIniciales
        Dim cn As New OleDbConnection(datos.conexion)
        ' If no file is selected the dialog stays open for another try.
        If DatabaseHelper.SelectDatabaseFile(cn) Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub frm_AvisoConexionTPV_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' When the label lacks the .bat name, Replace finds nothing and the text stays unchanged.
        Label4.Text = Label4.Text.Replace("verifica_conexiones.bat", IIf(Label4.Text.Contains("verifica_conexiones.bat"), "verifica_conexiones.txt", "creaficheroconex.exe"))
    End Sub

    Private Sub VerificarConexiones(sender As Object, e As EventArgs)
        Dim fichero As String = Application.StartupPath + "\verifica_conexiones.bat"
        Dim p = New Process()
        p.StartInfo.FileName = fichero
        p.Start()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim fichero As String = Application.StartupPath + "\creaficheroconex.exe"
        Dim p = New Process()
        p.StartInfo.FileName = fichero
        p.Start()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Unlike Button3, the dialog stays open after launching.
        Dim fichero As String = DatabaseHelper.AppDirectory + "\verifica_conexiones.bat"
        Dim p = New Process()
        p.StartInfo.FileName = fichero
        p.Start()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' A bare file name is resolved against the current working directory.
        Process.Start("verconex.txt")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("verifica_conexiones.txt")
    End Sub

End Class
End Namespace

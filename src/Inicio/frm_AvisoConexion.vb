' Warns that the database connection failed and offers ways to recover. The constructor shows the
' connection path without the provider prefix and password part, and the load handler puts the
' application directory into a label. The buttons let the user choose a database file, start
' helper programs, or open a web page or folder. Choosing a file successfully closes the form with
' an OK result.
Namespace Inicio
Public Class frm_AvisoConexion
    Dim cadenaConexion As String
    Dim conAccess As OleDb.OleDbConnection
    Const cadena_Proveedor As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Const Cadena_Password As String = ";Jet OLEDB:Database Password='DB_PASSWORD_PLACEHOLDER'"
    Sub New(ByVal cadenaConexion As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' The provider prefix and the password marker are removed in turn, so the label shows the
        ' connection path without them.
        Dim sinProveedor = Replace(cadenaConexion, cadena_Proveedor, "")
        Dim sinPassword = Replace(sinProveedor, Cadena_Password, "")
        lblRuta.Text = sinPassword

    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub cmdCrearConexion_Click(sender As Object, e As EventArgs) Handles cmdCrearConexion.Click
        ' The connection is built from DatosIniciales.conexion. The form reports OK and closes
        ' only when SelectDatabaseFile returns True; otherwise it stays open.
        Dim conCrearRuta As New DatosIniciales
        Dim conExiste As New OleDb.OleDbConnection(conCrearRuta.conexion)
        If AccessDatabase.DatabaseHelper.SelectDatabaseFile(conExiste) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub frm_AvisoConexion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The text "AccesDB" in the label's designer text serves as a placeholder for the
        ' application directory.
        lblAccesDB.Text = lblAccesDB.Text.Replace("AccesDB", AccessDatabase.DatabaseHelper.AppDirectory)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim proc As New Process
        proc.StartInfo.FileName = System.Windows.Forms.Application.StartupPath & "\IxvoRo.exe"
        proc.Start()
        Me.Close()


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim proc As New Process
        ' Starts the program from the startup path, then closes this form.
        proc.StartInfo.FileName = System.Windows.Forms.Application.StartupPath & "\IxvoRoRuta.exe"
        proc.Start()
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim proc As New Process
        ' Unlike Button3, this resolves the program from AppDirectory and leaves the form open.
        proc.StartInfo.FileName = AccessDatabase.DatabaseHelper.AppDirectory & "\IxvoRo.exe"
        proc.Start()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        System.Diagnostics.Process.Start("https://velnotor.northeurope.cloudapp.azure.com/")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        System.Diagnostics.Process.Start("C:\IxvoRo")
    End Sub
End Class
End Namespace

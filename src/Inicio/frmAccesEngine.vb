' Shows the company name, or a program name when that name contains "UNICA", opens an HTML page
' from the application folder and closes, and flashes Label3 on a timer.
Imports AccessDatabase

Namespace Inicio
Public Class frmAccesEngine
    Private Sub frmAccesEngine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblNomPrograma.Text = DatabaseHelper.nombreEmpresa
        If DatabaseHelper.nombreEmpresa.Contains("UNICA") Then
            lblNomPrograma.Text = DatabaseHelper.GetProgramName()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim winproc As New System.Diagnostics.Process
        winproc.StartInfo.FileName = DatabaseHelper.AppDirectory + "\IndexJalletro.html"
        winproc.Start()
        ' Disposing only frees the Process object; the opened page stays open.
        winproc.Dispose()
        Close()
    End Sub

    Private Sub tmrResalto_Tick(sender As Object, e As EventArgs) Handles tmrResalto.Tick
        ' Each tick swaps between red and Label8's colour, so one full blink takes two ticks.
        If Label3.ForeColor = Color.Red Then
            Label3.ForeColor = Label8.ForeColor
        Else
            Label3.ForeColor = Color.Red
        End If
    End Sub
End Class
End Namespace

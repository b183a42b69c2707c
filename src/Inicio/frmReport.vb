' A report form that shows the program name on load, opens a messages text file from the startup
' folder with a button, and makes a label blink red on a timer.
Option Explicit On

Namespace Inicio
Public Class frmReport

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblNomPrograma.Text = Application.ProductName
        ' Product names containing "Caja" or "Presupuesto" show the helper's name alone; any other
        ' gets the "Presupuesto - " prefix.
        If Application.ProductName.Contains("Caja") Or Application.ProductName.Contains("Presupuesto") Then
            lblNomPrograma.Text = AccessDatabase.DatabaseHelper.GetProgramName()
        Else
            lblNomPrograma.Text = "Presupuesto - " & AccessDatabase.DatabaseHelper.GetProgramName()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ProBusqueda As New Process
        ProBusqueda.StartInfo.FileName = Application.StartupPath & "\Mensajes.txt"
        ProBusqueda.Start()
        ' Disposing only releases this Process object; the opened file stays open.
        ProBusqueda.Dispose()
        Me.Close()
    End Sub

    Private Sub tmrResalto_Tick(sender As Object, e As EventArgs) Handles tmrResalto.Tick
        ' Alternating between red and Label8's colour makes Label2 flash once per timer interval.
        If Label2.ForeColor = Color.Red Then
            Label2.ForeColor = Label8.ForeColor
        Else
            Label2.ForeColor = Color.Red
        End If
    End Sub


End Class
End Namespace

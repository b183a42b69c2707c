' Form whose load handler refreshes Label1 and runs an empty loop; cerrar closes it.
Namespace Inicio
Public Class frm_ConectandoBD

    Sub cerrar()
        Me.Close()
    End Sub

    Private Sub frm_ConectandoBD_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Refresh()
        ' The empty loop only delays the return of the Load handler.
        For i = 0 To 400000

        Next
    End Sub
End Class
End Namespace

Namespace Inicio
''' <summary>
''' Update notice: Actualizar answers OK, Más tarde answers Cancel. Given a size, it covers that
''' area from the given position with the notice in its middle; otherwise it opens centred.
''' </summary>
Public Class frmAvisoActualizacion

    Public Sub New(ByVal posicion As Point, ByVal tamano As Size)
        InitializeComponent()
        If Not tamano.IsEmpty Then
            StartPosition = FormStartPosition.Manual
            Location = posicion
            Size = tamano
        End If
    End Sub

End Class
End Namespace

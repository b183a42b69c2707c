' Stand-in for the suite's Utilidades.Redimensionar: scales a form and its controls to a size, and opens the help page named in an ini file.
Imports System.Data.OleDb
Imports System.IO

Namespace Utilidades
    Public Class Redimensionar

        ' A form whose Resize handler calls back in while it is being scaled is left to this first call.
        Private _escalando As Boolean

        Public Sub New(ByVal conn As OleDbConnection, ByVal disco As String, ByVal procesador As String)
        End Sub

        ''' <summary>The primary screen's working area (without taskbar).</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ''' <summary>Scales the form and its controls by anchoNuevo/anchoActual and altoNuevo/altoActual; escalarLetra scales the fonts too.</summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoActual As Double, ByVal altoActual As Double, ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal escalarLetra As Boolean)
            If anchoActual <= 0 OrElse altoActual <= 0 OrElse anchoNuevo <= 0 OrElse altoNuevo <= 0 Then Return
            Dim fx As Single = CSng(anchoNuevo / anchoActual)
            Dim fy As Single = CSng(altoNuevo / altoActual)
            If (fx = 1 AndAlso fy = 1) OrElse _escalando Then Return
            _escalando = True

            ' Fonts are taken before any change, since children inherit their parent's font.
            Dim letras As New List(Of KeyValuePair(Of Control, Font))
            If escalarLetra Then TomarLetras(formulario, letras)

            Dim tamaño As Size = formulario.Size
            formulario.SuspendLayout()
            formulario.Scale(New SizeF(fx, fy))
            ' The form's own size by the same ratio (some runtimes scale only its client area).
            formulario.Size = New Size(CInt(tamaño.Width * fx), CInt(tamaño.Height * fy))
            Dim factor As Single = Math.Min(fx, fy)
            For Each par As KeyValuePair(Of Control, Font) In letras
                par.Key.Font = New Font(par.Value.FontFamily, Math.Max(1.0F, par.Value.Size * factor), par.Value.Style, par.Value.Unit)
            Next
            formulario.ResumeLayout()
            _escalando = False
        End Sub

        ''' <summary>Scales the form down so that it fits in the working area.</summary>
        Public Sub ReducirResolucion(ByVal formulario As Form)
            Dim area As Rectangle = Screen.FromControl(formulario).WorkingArea
            Dim factor As Double = Math.Min(area.Width / formulario.Width, area.Height / formulario.Height)
            If factor >= 1 Then Return
            If formulario.WindowState <> FormWindowState.Normal Then formulario.WindowState = FormWindowState.Normal
            CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * factor, formulario.Height * factor, True)
            formulario.Location = area.Location
        End Sub

        ''' <summary>Opens the page that the ini file (lines "clave=valor") names for the control; nothing when file or key is missing.</summary>
        Public Sub AbrirAyuda(ByVal controlHijo As String, ByVal rutaIni As String)
            If Not File.Exists(rutaIni) Then Return
            For Each linea As String In File.ReadAllLines(rutaIni)
                Dim igual As Integer = linea.IndexOf("="c)
                If igual > 0 AndAlso String.Equals(linea.Substring(0, igual).Trim(), controlHijo.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    Dim pagina As String = linea.Substring(igual + 1).Trim()
                    If pagina = "" Then Return
                    Try
                        Process.Start(pagina)
                    Catch ex As Exception
                        Trace.WriteLine("Redimensionar.AbrirAyuda: " & ex.Message & " | " & pagina)
                    End Try
                    Return
                End If
            Next
        End Sub

        ' Controls that scale themselves on a font change (forms, user controls) keep their font.
        Private Sub TomarLetras(ByVal padre As Control, ByVal letras As List(Of KeyValuePair(Of Control, Font)))
            For Each control As Control In padre.Controls
                If Not TypeOf control Is ContainerControl Then letras.Add(New KeyValuePair(Of Control, Font)(control, control.Font))
                TomarLetras(control, letras)
            Next
        End Sub

    End Class
End Namespace

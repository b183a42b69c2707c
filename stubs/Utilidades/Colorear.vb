' Stand-in for the suite's Utilidades.Colorear: colour themes read from the colores table (ARGB integers), the active one applied to forms.
Imports System.Data.OleDb

Namespace Utilidades
    Public Class Colorear

        ' Order of the colour columns in a theme: barras, foco, marco_boton, hijo, textbox, letra.
        Private Shared ReadOnly TemaPorDefecto As Color() = {Color.SteelBlue, Color.LightYellow, Color.White, Color.LightSteelBlue, Color.White, Color.White}

        Private ReadOnly _bd As ConexionBD
        Private ReadOnly _temas As New List(Of Integer)
        Private _indice As Integer = -1
        Private _colores As Color() = TemaPorDefecto

        Public Sub New(ByVal conn As OleDbConnection, ByVal disco As String, ByVal procesador As String, ByVal nombreModulo As String)
            _bd = New ConexionBD(conn)
            Dim lector As DataTableReader = _bd.ConsultaBD_DataTableReader("SELECT tema, activo FROM colores ORDER BY tema")
            While lector.Read()
                If IsDBNull(lector("tema")) Then Continue While
                _temas.Add(CInt(lector("tema")))
                If _indice < 0 AndAlso Not IsDBNull(lector("activo")) AndAlso CInt(lector("activo")) <> 0 Then _indice = _temas.Count - 1
            End While
            lector.Close()
            If _indice < 0 AndAlso _temas.Count > 0 Then _indice = 0
            CargarTema()
        End Sub

        ''' <summary>Moves to the next theme (after the last comes the first) and stores it as the active one.</summary>
        Public Sub AumentarIndicecol()
            If _temas.Count = 0 Then Return
            _indice = (_indice + 1) Mod _temas.Count
            _bd.Ejecutar("UPDATE colores SET activo = 0")
            _bd.Ejecutar("UPDATE colores SET activo = 1 WHERE tema = ?", _temas(_indice))
            CargarTema()
        End Sub

        ''' <summary>The bar colour on the form's panels; panels named "…Hijo…" take the child colour.</summary>
        Public Sub ColorearFormulario(ByVal formulario As Form)
            ColorearPaneles(formulario)
        End Sub

        Public Function ObtenerColor_Barras() As Color
            Return _colores(0)
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return _colores(1)
        End Function

        Public Function ObtenerColor_MarcoBoton() As Color
            Return _colores(2)
        End Function

        Public Function ObtenercolorHijo() As Color
            Return _colores(3)
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return _colores(4)
        End Function

        Public Function Obtenercolorletra() As Color
            Return _colores(5)
        End Function

        Private Sub ColorearPaneles(ByVal padre As Control)
            For Each control As Control In padre.Controls
                If TypeOf control Is Panel Then
                    control.BackColor = If(control.Name.IndexOf("hijo", StringComparison.OrdinalIgnoreCase) >= 0, ObtenercolorHijo(), ObtenerColor_Barras())
                End If
                ColorearPaneles(control)
            Next
        End Sub

        Private Sub CargarTema()
            _colores = CType(TemaPorDefecto.Clone(), Color())
            If _indice < 0 Then Return
            Dim lector As DataTableReader = _bd.Consulta("SELECT barras, foco, marco_boton, hijo, textbox, letra FROM colores WHERE tema = ?", _temas(_indice))
            If lector.Read() Then
                For i As Integer = 0 To _colores.Length - 1
                    ' ARGB stored signed or unsigned: the low 32 bits are the colour.
                    If Not IsDBNull(lector(i)) Then _colores(i) = Color.FromArgb(BitConverter.ToInt32(BitConverter.GetBytes(CLng(lector(i))), 0))
                Next
            End If
            lector.Close()
        End Sub

    End Class
End Namespace

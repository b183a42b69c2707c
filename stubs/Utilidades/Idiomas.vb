' Stand-in for the suite's Utilidades.Idiomas: translates a form's texts into the user's language from the traducciones table.
Imports System.Data.OleDb

Namespace Utilidades
    Public Class Idiomas

        ''' <summary>
        ''' Reads the user's language (usuarios.opcion_idioma, first row) and replaces every control
        ''' text that has a translation for it. No language or no rows: nothing changes.
        ''' </summary>
        Public Sub TraducirFormulario(ByVal conn As OleDbConnection, ByVal formulario As Form)
            Dim bd As New ConexionBD(conn)
            Dim idioma As Object = bd.Valor("select opcion_idioma from usuarios")
            If idioma Is Nothing OrElse IsDBNull(idioma) Then Return

            Dim traducciones As New Dictionary(Of String, String)
            Dim lector As DataTableReader = bd.Consulta("SELECT texto, traduccion FROM traducciones WHERE idioma = ?", CStr(idioma))
            While lector.Read()
                If Not IsDBNull(lector("texto")) AndAlso Not IsDBNull(lector("traduccion")) Then traducciones(CStr(lector("texto"))) = CStr(lector("traduccion"))
            End While
            lector.Close()
            If traducciones.Count > 0 Then Traducir(formulario, traducciones)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal traducciones As Dictionary(Of String, String))
            Dim traduccion As String = Nothing
            If control.Text <> "" AndAlso traducciones.TryGetValue(control.Text, traduccion) Then control.Text = traduccion
            For Each hijo As Control In control.Controls
                Traducir(hijo, traducciones)
            Next
        End Sub

    End Class
End Namespace

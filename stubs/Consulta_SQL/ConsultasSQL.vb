' Stand-in for the suite's Consulta_SQL library: builds SELECT statements and date-time texts for the Access database.
Imports System.Globalization

Namespace Consulta_SQL
    Public Module ConsultasSQL
        ''' <summary>
        ''' SELECT campos FROM tabla [WHERE condicion] [ORDER BY orden]. A condition or order that
        ''' already starts with its keyword (the callers pass " order by …") is used as it is.
        ''' </summary>
        Public Function InstruccionSelect(tabla As String, campos As String, condicion As String, orden As String) As String
            Return "SELECT " & campos & " FROM " & tabla & Clausula("WHERE", condicion) & Clausula("ORDER BY", orden)
        End Function

        Private Function Clausula(palabra As String, texto As String) As String
            If String.IsNullOrWhiteSpace(texto) Then Return ""
            texto = texto.Trim()
            If texto.StartsWith(palabra & " ", StringComparison.OrdinalIgnoreCase) Then Return " " & texto
            Return " " & palabra & " " & texto
        End Function

        ''' <summary>
        ''' The date and time as yyyy-MM-dd HH:mm:ss; the callers put it between single quotes, so
        ''' it carries no delimiters of its own.
        ''' </summary>
        Public Function FormatFechaHoraSQL(fecha As Date) As String
            Return fecha.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Module
End Namespace

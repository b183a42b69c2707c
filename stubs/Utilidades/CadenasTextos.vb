' Stand-in for the suite's Utilidades.CadenasTextos: the texts, table names and SQL of the language list, and the change of the user's language.
Namespace Utilidades
    Public Module CadenasTextos

        Public Const ConstDeseaCambiarLanguage As String = "¿Desea cambiar el idioma a "
        Public Const ConstConfirmarAccion As String = "Confirmar acción"
        ''' <summary>First entry of the language list: back to the installation's texts.</summary>
        Public Const ConstIdiomaInstall As String = "Idioma de instalación"
        ''' <summary>Tables of the two web-text resets (Spanish and EN columns).</summary>
        Public Const ConstCfgUpdWEB1 As String = "config"
        Public Const ConstCfgUpdWEB2 As String = "config"
        ''' <summary>Suffix the language names carry in traducciones.idioma; hidden in the list.</summary>
        Public Const ConstVarLetraENIdiomas As String = "_EN"
        Public Const mConsSelectTodosIdiomas As String = "SELECT DISTINCT idioma FROM traducciones ORDER BY idioma"

        ''' <summary>Stores the language for the program's users (usuarios.opcion_idioma).</summary>
        Public Sub cambiar_idioma(ByVal idioma As String)
            Dim bd As New ConexionBD(Global.AccessDatabase.DatabaseHelper.Connection)
            bd.Ejecutar("UPDATE usuarios SET opcion_idioma = ?", idioma)
        End Sub

    End Module
End Namespace

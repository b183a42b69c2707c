' Helpers that read and write local database records for registration, activation, a countdown
' display, a usage counter and stored settings. Every query text and column name comes from
' StringTable.GetString2, and every flag, limit and interval comes from PayloadReader.GetInt, so
' the actual comparisons are fixed by those lookups. Most readers follow one pattern: run a query,
' look only at the first row, test the field for DBNull against a looked-up flag, then convert it.
' Several statements build their SQL by joining BackupDirectory with BackupFileName or
' MachineIdPart3.
Imports System.Data.OleDb

Namespace AccessDatabase
Partial Module DatabaseHelper

    ''' <summary>
    ''' Builds a new Registro.Comprobacion on every call and returns its RegistroValido, so nothing
    ''' is cached between calls.
    ''' </summary>
    Public Function IsRegistered() As Boolean
        Dim comprobacionRegistro As New Registro.Comprobacion()
        Return comprobacionRegistro.RegistroValido
    End Function

    ''' <summary>
    ''' The target moment is fechaInicio plus horas hours, and each DateDiff measures from Now to
    ''' that moment. For example, a start of 08:00 with horas = 48 gives a target two days later at
    ''' 08:00, and the difference stays positive while that moment is still ahead. The first part is
    ''' taken whole, while the second and third are reduced with Mod by looked-up divisors before
    ''' being shown.
    ''' </summary>
    Friend Sub UpdateRemainingTime(ByVal fechaInicio As Date, ByVal horas As Long, ByVal etiqueta As Label, ByVal panelAviso As Panel, ByVal temporizador As Timer)
        Dim tercerPeriodo As String = StringTable.GetString2(9100)
        Dim segundoPeriodo As String = StringTable.GetString2(9100)
        Dim primerPeriodo As String = StringTable.GetString2(9100)
        primerPeriodo = CStr(DateDiff(CType(PayloadReader.GetInt(65784), DateInterval), Now, fechaInicio.AddHours(horas), CType(PayloadReader.GetInt(65788), FirstDayOfWeek), CType(PayloadReader.GetInt(65792), FirstWeekOfYear)))
        segundoPeriodo = CStr(DateDiff(CType(PayloadReader.GetInt(65796), DateInterval), Now, fechaInicio.AddHours(horas), CType(PayloadReader.GetInt(65800), FirstDayOfWeek), CType(PayloadReader.GetInt(65804), FirstWeekOfYear)) Mod PayloadReader.GetInt(65808))
        tercerPeriodo = CStr(DateDiff(CType(PayloadReader.GetInt(65812), DateInterval), Now, fechaInicio.AddHours(horas), CType(PayloadReader.GetInt(65816), FirstDayOfWeek), CType(PayloadReader.GetInt(65820), FirstWeekOfYear)) Mod PayloadReader.GetInt(65824))
        ' The branch runs when the outcome of the threshold comparison equals the looked-up flag.
        ' In that case the warning panel's visibility and the timer's Enabled state are both set
        ' from flags, and the label is left unchanged.
        If (DateDiff(CType(PayloadReader.GetInt(65828), DateInterval), Now, fechaInicio.AddHours(horas), CType(PayloadReader.GetInt(65832), FirstDayOfWeek), CType(PayloadReader.GetInt(65836), FirstWeekOfYear)) > PayloadReader.GetInt(65840)) = (PayloadReader.GetInt(65844) <> 0) Then
            panelAviso.Visible = PayloadReader.GetInt(65848) <> 0
            temporizador.Enabled = PayloadReader.GetInt(65852) <> 0
        Else
            ' Any part whose text length equals the looked-up length gets the same prefix string,
            ' so the three parts line up before they are joined with one separator.
            If primerPeriodo.Length = PayloadReader.GetInt(65856) Then primerPeriodo = StringTable.GetString2(9105) & primerPeriodo
            If segundoPeriodo.Length = PayloadReader.GetInt(65860) Then segundoPeriodo = StringTable.GetString2(9105) & segundoPeriodo
            If tercerPeriodo.Length = PayloadReader.GetInt(65864) Then tercerPeriodo = StringTable.GetString2(9105) & tercerPeriodo
            etiqueta.Text = primerPeriodo & StringTable.GetString2(9108) & segundoPeriodo & StringTable.GetString2(9108) & tercerPeriodo
        End If
    End Sub

    ''' <summary>
    ''' Writes estado, joined into a string keyed by BackupDirectory and MachineIdPart3, through
    ''' Database.Update_BD_Local. It differs from SaveStatusRecord only in the second argument and
    ''' the closing string.
    ''' </summary>
    Friend Sub SaveStatusUpdate(ByVal estado As Long)
        Database.Update_BD_Local(StringTable.GetString2(31328), StringTable.GetString2(170701), "", PayloadReader.GetInt(65892) <> 0, StringTable.GetString2(170722) & CStr(estado) & StringTable.GetString2(170769) & BackupDirectory & MachineIdPart3 & StringTable.GetString2(522), PayloadReader.GetInt(65924) <> 0, "", "", "", PayloadReader.GetInt(65928))
    End Sub

    ''' <summary>
    ''' Same call shape as SaveStatusUpdate, but with a different second argument and a different
    ''' suffix after MachineIdPart3.
    ''' </summary>
    Friend Sub SaveStatusRecord(ByVal estado As Long)
        Database.Update_BD_Local(StringTable.GetString2(31328), StringTable.GetString2(170816), "", PayloadReader.GetInt(65932) <> 0, StringTable.GetString2(170722) & CStr(estado) & StringTable.GetString2(170769) & BackupDirectory & MachineIdPart3 & StringTable.GetString2(170835), PayloadReader.GetInt(65964) <> 0, "", "", "", PayloadReader.GetInt(65968))
    End Sub

    ''' <summary>
    ''' Works on the caller's connection rather than Database. If a row exists, the field passes the
    ''' null test and the count is below the limit, it writes the count plus a step and sets the
    ''' result. If no row exists, it runs an insert built around a looked-up number. Otherwise the
    ''' result keeps its starting value.
    ''' </summary>
    Public Function TryIncrementCounter(ByVal baseDatos As Utilidades.ConexionBD) As Boolean
        Dim resultado As Boolean = PayloadReader.GetInt(65972) <> 0
        Dim drAcceso As DataTableReader = baseDatos.ConsultaBD_DataTableReader(StringTable.GetString2(170866))
        If drAcceso.Read() Then
            If IsDBNull(drAcceso(StringTable.GetString2(32956))) = (PayloadReader.GetInt(65976) <> 0) Then
                Dim contador As Integer = CInt(drAcceso(StringTable.GetString2(32956)))
                If contador < PayloadReader.GetInt(65980) Then
                    baseDatos.Update_BD_Local(StringTable.GetString2(31328), StringTable.GetString2(66673) & CStr(contador + PayloadReader.GetInt(65984)) & StringTable.GetString2(20006), "", PayloadReader.GetInt(65988) <> 0, StringTable.GetString2(170991), PayloadReader.GetInt(65992) <> 0, "", "", "", PayloadReader.GetInt(65996))
                    resultado = PayloadReader.GetInt(66000) <> 0
                End If
            End If
        Else
            Dim filas As Integer = baseDatos.GrabacionBD(StringTable.GetString2(171032) & CStr(PayloadReader.GetInt(66004)) & StringTable.GetString2(25982))
            resultado = PayloadReader.GetInt(66008) <> 0
        End If
        drAcceso.Close()

        Return resultado
    End Function

#Region "Actualización de Seguridad"

    ''' <summary>
    ''' The result starts at a looked-up default. It changes only when the first row's field passes
    ''' the null test and equals the same string that LogAccess writes when activo is False.
    ''' </summary>
    Friend Function CheckActivation() As Boolean
        Dim activado As Boolean = PayloadReader.GetInt(65764) <> 0
        Dim consulta As String = StringTable.GetString2(170166) & BackupDirectory & BackupFileName & StringTable.GetString2(522)
        Dim drAcceso As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        If drAcceso.Read Then
            If IsDBNull(drAcceso(StringTable.GetString2(14431))) = (PayloadReader.GetInt(65768) <> 0) Then
                ' Compares an Object with a String, so this relies on late-bound comparison.
                If drAcceso(StringTable.GetString2(14431)) = StringTable.GetString2(170342) Then
                    activado = PayloadReader.GetInt(65776) <> 0
                End If
            End If
        End If
        drAcceso.Close()
        Return activado
    End Function

    ''' <summary>
    ''' Runs two write statements in order against the record named by BackupDirectory and
    ''' BackupFileName. The second statement embeds one of two strings chosen by activo.
    ''' </summary>
    Friend Sub LogAccess(ByVal activo As Boolean)
        Dim filas As Integer = Database.GrabacionBD(StringTable.GetString2(170347) & BackupDirectory & BackupFileName & StringTable.GetString2(522))
        Database.GrabacionBD(StringTable.GetString2(170519) & IIf(activo, StringTable.GetString2(30583), StringTable.GetString2(170342)) & StringTable.GetString2(15360) & BackupDirectory & BackupFileName & StringTable.GetString2(29312))
    End Sub

#End Region

#Region "Llave SHA256 (Electrónica)"

    ''' <summary>
    ''' Returns a fixed prefix joined to the field of the first row. It returns an empty string when
    ''' there is no row or the null test does not pass.
    ''' </summary>
    Friend Function ReadLicenseInfo() As String
        Dim resultado As String = ""
        Dim consulta As String = StringTable.GetString2(66787) & BackupDirectory & MachineIdPart3 & StringTable.GetString2(522)
        Dim drAcceso As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        If drAcceso.Read Then
            If IsDBNull(drAcceso(StringTable.GetString2(14431))) = (PayloadReader.GetInt(65780) <> 0) Then
                resultado = CStr(StringTable.GetString2(14442) & drAcceso(StringTable.GetString2(14431)))
            End If
        End If
        drAcceso.Close()
        Return resultado
    End Function

#End Region

    ''' <summary>
    ''' Defaults are set first, so each ByRef argument keeps its default when its query returns no
    ''' row or the null test fails. The four queries then run one after another, each overwriting
    ''' the shared reader variable. Three of them read the same column name into the numeric
    ''' outputs, and the last fills the text output.
    ''' </summary>
    Private Sub LoadConfiguration(ByRef primerValor As Long, ByRef segundoValor As Long, ByRef tercerValor As Long, ByRef textoValor As String)
        segundoValor = PayloadReader.GetInt(65220)
        primerValor = PayloadReader.GetInt(65224)
        tercerValor = PayloadReader.GetInt(65228)
        textoValor = StringTable.GetString2(22304)
        Dim drAcceso As DataTableReader = Database.ConsultaBD_DataTableReader(StringTable.GetString2(14161))
        If drAcceso.Read() Then
            If IsDBNull(drAcceso(StringTable.GetString2(14270))) = (PayloadReader.GetInt(65232) <> 0) Then segundoValor = CLng(drAcceso(StringTable.GetString2(14270)))
        End If

        drAcceso = Database.ConsultaBD_DataTableReader(StringTable.GetString2(169139))
        If drAcceso.Read() Then
            If IsDBNull(drAcceso(StringTable.GetString2(14270))) = (PayloadReader.GetInt(65236) <> 0) Then primerValor = CLng(drAcceso(StringTable.GetString2(14270)))
        End If

        drAcceso = Database.ConsultaBD_DataTableReader(StringTable.GetString2(64057))
        If drAcceso.Read() Then
            If IsDBNull(drAcceso(StringTable.GetString2(14270))) = (PayloadReader.GetInt(65240) <> 0) Then tercerValor = CLng(drAcceso(StringTable.GetString2(14270)))
        End If

        drAcceso = Database.ConsultaBD_DataTableReader(StringTable.GetString2(169246))
        If drAcceso.Read() Then
            If IsDBNull(drAcceso(StringTable.GetString2(19434))) = (PayloadReader.GetInt(65244) <> 0) Then textoValor = CStr(drAcceso(StringTable.GetString2(19434)))
        End If

    End Sub

    ''' <summary>
    ''' Opens a fresh Utilidades.ConexionBD over Connection rather than using Database. The result
    ''' changes from its default only when the first row's value is greater than the looked-up
    ''' threshold, which is a late-bound comparison.
    ''' </summary>
    Private Function HasExceededLimit() As Boolean
        Dim resultado As Boolean = PayloadReader.GetInt(65248) <> 0
        Dim conexionBD As New Utilidades.ConexionBD(Connection)
        Dim drAcceso As DataTableReader = conexionBD.ConsultaBD_DataTableReader(StringTable.GetString2(169327))
        If drAcceso.Read() Then
            If drAcceso(StringTable.GetString2(169489)) > PayloadReader.GetInt(65252) Then resultado = PayloadReader.GetInt(65260) <> 0
        End If
        drAcceso.Dispose()

        Return resultado
    End Function

#Region "Inicializar Datos para Mantenimiento del Programa"

    ''' <summary>
    ''' Returns an empty string when there is no row or the field is DBNull, and otherwise returns
    ''' the field converted to text.
    ''' </summary>
    Private Function ReadStoredText() As String
        Dim resultado As String = ""
        Dim consulta As String = StringTable.GetString2(170016)
        Dim drAcceso As DataTableReader = Database.ConsultaBD_DataTableReader(consulta)
        If drAcceso.Read() Then
            resultado = CStr(IIf(IsDBNull(drAcceso(StringTable.GetString2(14431))), "", drAcceso(StringTable.GetString2(14431))))
        End If
        Return resultado
    End Function

#End Region

End Module
End Namespace

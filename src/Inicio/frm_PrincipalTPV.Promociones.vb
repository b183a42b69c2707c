' Decides whether a time-limited promotion is running and, if so, shows it in a panel on the main
' point-of-sale form. Both CheckPromoValidity and RefreshPromotion read a start record, build a
' start moment from its date, load a discount and a window length, and count the intervals elapsed
' since the start. RefreshPromotion then fills the promotion labels and calls ApplyPromotionStyle.
' It must set _lastCheckTime and _elapsedTicks first, because ApplyPromotionStyle passes both to
' DatabaseHelper.UpdateRemainingTime. ShowNoticeAndClose opens a notice dialog and may close the
' form, and the two price getters read single rows from Licencias_Tipos.
Imports Utilidades
Imports Utilidades.Idioma
Imports Utilidades.Redimensionar
Imports Utilidades.Varios
Imports Utilidades.ConexionBD
Imports Utilidades.Varios.StringsBasicos
Imports Utilidades.Varios.Archivos
Imports Utilidades.Varios.Windows
Imports Actualizaciones
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits Form

    ''' <summary>
    ''' Returns the PayloadReader default unless an active record has a discount above the
    ''' threshold, the start comparison gives the expected flag, and the elapsed count is below
    ''' _elapsedTicks. It also overwrites _elapsedTicks, which RefreshPromotion and
    ''' ApplyPromotionStyle use as well.
    ''' </summary>
    Private Function CheckPromoValidity() As Boolean
        Dim tRet As Boolean = PayloadReader.ReadInt32(27940) <> 0
        Dim bActiva As Boolean = PayloadReader.ReadInt32(27944) <> 0
        Dim sTipo As String = ""
        Dim dFecha As DateTime
        Dim dFin As DateTime
        Dim dDescuento As Double = PayloadReader.ReadDouble(27948)
        Dim lPrecio As Long = PayloadReader.ReadInt32(27956)
        Dim lComprados As Long = PayloadReader.ReadInt32(27960)
        Dim s As String
        Dim dt As DataTableReader

        s = StringTable.ReadPrefixedString(34020) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
        dt = _dbConnection.ConsultaBD_DataTableReader(s)
        ' With no row, bActiva keeps its initial value and dFecha stays DateTime.MinValue, so the
        ' start date is built from that minimum date.
        If dt.Read Then
            bActiva = PayloadReader.ReadInt32(27964) <> 0
            sTipo = CStr(dt.Item(StringTable.ReadPrefixedString(32956)))
            dFecha = CDate(dt.Item(StringTable.ReadPrefixedString(14431)))
            Dim sNum As String = CStr(dt.Item(StringTable.ReadPrefixedString(34204)))
            ' Two substrings are stripped from the stored text before CLng, which throws if
            ' anything non-numeric remains.
            sNum = sNum.Replace(StringTable.ReadPrefixedString(34217), "")
            sNum = sNum.Replace(StringTable.ReadPrefixedString(34238), "")
            lPrecio = CLng(sNum)
        End If
        dt.Close()

        If bActiva Then
            ' Keeps only the date part of the stored value and sets the hour, minute and second
            ' from PayloadReader. The constructor throws if those are out of range.
            Dim dInicio As New DateTime(dFecha.Year, dFecha.Month, dFecha.Day, PayloadReader.ReadInt32(27968), PayloadReader.ReadInt32(27972), PayloadReader.ReadInt32(27976))
            s = StringTable.ReadPrefixedString(34263) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
            dt = _dbConnection.ConsultaBD_DataTableReader(s)
            If dt.Read Then dDescuento = CDbl(dt.Item(StringTable.ReadPrefixedString(14431)))
            dt.Close()
            s = StringTable.ReadPrefixedString(34441) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
            dt = _dbConnection.ConsultaBD_DataTableReader(s)
            If dt.Read Then
                dFin = CDate(dt.Item(StringTable.ReadPrefixedString(14431)))
                ' The window length is stored in the shared field, so the comparison below and
                ' later timer code all read the same value.
                _elapsedTicks = CLng(dt.Item(StringTable.ReadPrefixedString(32956)))
            End If
            dt.Close()
            If dDescuento > PayloadReader.ReadDouble(27980) And If(DateTime.Compare(dInicio, DateTime.Now) > PayloadReader.ReadInt32(27988), 1, 0) = PayloadReader.ReadInt32(27992) Then
                ' DateDiff counts whole intervals from dInicio to now, so the result can be
                ' negative when dInicio is in the future. For example, with iDias 5 and
                ' _elapsedTicks 7 the test passes.
                Dim iDias As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(27996), DateInterval), dInicio, DateTime.Now, CType(PayloadReader.ReadInt32(28000), FirstDayOfWeek), CType(PayloadReader.ReadInt32(28004), FirstWeekOfYear)))
                If iDias < _elapsedTicks Then tRet = PayloadReader.ReadInt32(28008) <> 0
            End If
        End If

        Return tRet
    End Function

    ''' <summary>
    ''' Works like CheckPromoValidity but can compute the discount itself. If the promotion is still
    ''' inside its window, it records the status, fills the labels and shows the panel.
    ''' </summary>
    Private Sub RefreshPromotion()
        Dim bActiva As Boolean = PayloadReader.ReadInt32(28012) <> 0
        Dim sTipo As String = ""
        Dim dFecha As DateTime
        Dim dFin As DateTime
        Dim dDescuento As Double = PayloadReader.ReadDouble(28016)
        Dim lPrecio As Long = PayloadReader.ReadInt32(28024)
        Dim lComprados As Long = PayloadReader.ReadInt32(28028)
        Dim s As String
        Dim dt As DataTableReader

        s = StringTable.ReadPrefixedString(34020) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
        dt = _dbConnection.ConsultaBD_DataTableReader(s)
        If dt.Read Then
            bActiva = PayloadReader.ReadInt32(28032) <> 0
            sTipo = CStr(dt.Item(StringTable.ReadPrefixedString(32956)))
            dFecha = CDate(dt.Item(StringTable.ReadPrefixedString(14431)))
            Dim sNum As String = CStr(dt.Item(StringTable.ReadPrefixedString(34204)))
            sNum = sNum.Replace(StringTable.ReadPrefixedString(34217), "")
            sNum = sNum.Replace(StringTable.ReadPrefixedString(34238), "")
            lPrecio = CLng(sNum)
        End If
        dt.Close()

        If bActiva Then
            Dim dInicio As New DateTime(dFecha.Year, dFecha.Month, dFecha.Day, PayloadReader.ReadInt32(28036), PayloadReader.ReadInt32(28040), PayloadReader.ReadInt32(28044))
            ' StrComp returns -1, 0 or 1. CompareMethod.Text ignores case and Binary compares
            ' ordinally, and the flag chooses between them.
            If StrComp(sTipo, StringTable.ReadPrefixedString(11174), If(PayloadReader.ReadInt32(28048) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(28052) Then
                ' On this branch the window length is a fixed value, not the one read from the
                ' database.
                _elapsedTicks = PayloadReader.ReadInt32(28056)
                Dim iDias As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(28060), DateInterval), dInicio, DateTime.Now, CType(PayloadReader.ReadInt32(28064), FirstDayOfWeek), CType(PayloadReader.ReadInt32(28068), FirstWeekOfYear)))
                ' Only the first tier whose test matches applies, so the order of these branches
                ' decides the discount. Each later tier also moves dInicio forward by a set number
                ' of days, which shifts where the elapsed count starts below.
                If If(iDias > PayloadReader.ReadInt32(28072), 1, 0) = PayloadReader.ReadInt32(28076) Then
                    dDescuento = PayloadReader.ReadDouble(28080)
                ElseIf If(iDias > PayloadReader.ReadInt32(28088), 1, 0) = PayloadReader.ReadInt32(28092) Then
                    dDescuento = PayloadReader.ReadDouble(28096)
                    dInicio = dInicio.AddDays(PayloadReader.ReadDouble(28104))
                ElseIf If(iDias > PayloadReader.ReadInt32(28112), 1, 0) = PayloadReader.ReadInt32(28116) Then
                    dDescuento = PayloadReader.ReadDouble(28120)
                    dInicio = dInicio.AddDays(PayloadReader.ReadDouble(28128))
                ElseIf If(iDias > PayloadReader.ReadInt32(28136), 1, 0) = PayloadReader.ReadInt32(28140) Then
                    dDescuento = PayloadReader.ReadDouble(28144)
                    dInicio = dInicio.AddDays(PayloadReader.ReadDouble(28152))
                ElseIf If(iDias > PayloadReader.ReadInt32(28160), 1, 0) = PayloadReader.ReadInt32(28164) Then
                    dDescuento = PayloadReader.ReadDouble(28168)
                    dInicio = dInicio.AddDays(PayloadReader.ReadDouble(28176))
                ElseIf If(iDias > PayloadReader.ReadInt32(28184), 1, 0) = PayloadReader.ReadInt32(28188) Then
                    dDescuento = PayloadReader.ReadDouble(28192)
                    dInicio = dInicio.AddDays(PayloadReader.ReadDouble(28200))
                End If
            Else
                ' Other promotion types take the discount and window length from stored records,
                ' as CheckPromoValidity does.
                s = StringTable.ReadPrefixedString(34263) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                dt = _dbConnection.ConsultaBD_DataTableReader(s)
                If dt.Read Then dDescuento = CDbl(dt.Item(StringTable.ReadPrefixedString(14431)))
                dt.Close()
                s = StringTable.ReadPrefixedString(34441) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                dt = _dbConnection.ConsultaBD_DataTableReader(s)
                If dt.Read Then
                    dFin = CDate(dt.Item(StringTable.ReadPrefixedString(14431)))
                    _elapsedTicks = CLng(dt.Item(StringTable.ReadPrefixedString(32956)))
                End If
                dt.Close()
            End If

            ' Uses And, so both sides are evaluated. DateTime.Compare gives negative, zero or
            ' positive, and that result is reduced to 1 or 0 before being matched to the expected
            ' flag.
            If dDescuento > PayloadReader.ReadDouble(28208) And If(DateTime.Compare(dInicio, DateTime.Now) > PayloadReader.ReadInt32(28216), 1, 0) = PayloadReader.ReadInt32(28220) Then
                Dim iTranscurrido As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(28224), DateInterval), dInicio, DateTime.Now, CType(PayloadReader.ReadInt32(28228), FirstDayOfWeek), CType(PayloadReader.ReadInt32(28232), FirstWeekOfYear)))
                If iTranscurrido < _elapsedTicks Then
                    s = StringTable.ReadPrefixedString(34639) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                    dt = _dbConnection.ConsultaBD_DataTableReader(s)
                    If dt.Read Then
                        ' lComprados is taken only when the null test on the first column matches
                        ' the flag. Otherwise it keeps its PayloadReader default.
                        If If(IsDBNull(dt.Item(StringTable.ReadPrefixedString(32956))), 1, 0) = PayloadReader.ReadInt32(28236) Then
                            lComprados = CLng(dt.Item(StringTable.ReadPrefixedString(34823)))
                        End If
                    End If
                    dt.Close()
                    ' Records lPrecio before any label is updated, so it runs even if a later
                    ' label step fails.
                    DatabaseHelper.SaveStatusRecord(lPrecio)
                    ' The count is shown with a suffix only while it is under the limit. Otherwise
                    ' the label is cleared.
                    If If(lComprados < PayloadReader.ReadInt32(28240), 1, 0) = PayloadReader.ReadInt32(28244) Then
                        lblComprados.Text = CStr(lComprados) & StringTable.ReadPrefixedString(34834)
                    Else
                        lblComprados.Text = ""
                    End If
                    Dim sId As String = lblIDAzure.Text.Replace(StringTable.ReadPrefixedString(33136), "")
                    lblDescuento.Text = dDescuento.ToString() & StringTable.ReadPrefixedString(9111)
                    lblDescuento.Tag = lPrecio
                    ' After the first replacement the searched text is gone from Label13, so later
                    ' calls leave it unchanged unless sId brings it back.
                    Label13.Text = Label13.Text.Replace(StringTable.ReadPrefixedString(9114), sId)
                    ' Stored for ApplyPromotionStyle, which passes it on with _elapsedTicks.
                    _lastCheckTime = dInicio
                    ApplyPromotionStyle()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places the promotion panel below Panel1, tints it, and makes its labels gray on a
    ''' transparent background. It then updates the remaining-time display before switching the
    ''' timers and the panel's visibility.
    ''' </summary>
    Private Sub ApplyPromotionStyle()
        frPromocion_1.Top = Panel1.Height
        ' FromArgb(alpha, color) keeps the separator's RGB and replaces only its alpha. It throws
        ' if the alpha is outside 0 to 255.
        Dim cFondo As Color = Color.FromArgb(PayloadReader.ReadInt32(28248), SeparacionH1.BackColor)
        frPromocion_1.BackColor = cFondo
        Label14.ForeColor = Color.DimGray
        lblDescuento.ForeColor = Color.DimGray
        lblDescuento.ForeColor = Color.DimGray
        Label8.ForeColor = Color.DimGray
        Label13.ForeColor = Color.DimGray
        Label11.ForeColor = Color.DimGray
        lblHoras.ForeColor = Color.DimGray
        Label14.BackColor = Color.Transparent
        lblDescuento.BackColor = Color.Transparent
        lblDescuento.BackColor = Color.Transparent
        Label11.BackColor = Color.Transparent
        Label13.BackColor = Color.Transparent
        Label8.BackColor = Color.Transparent
        lblHoras.BackColor = Color.Transparent
        lblComprados.BackColor = Color.Transparent
        ' Runs before the timers are switched, so lblHoras already shows the remaining time when
        ' the tick handlers start.
        DatabaseHelper.UpdateRemainingTime(_lastCheckTime, _elapsedTicks, lblHoras, frPromocion_1, tmr_Promo_1)
        tmr_Promo_1.Enabled = PayloadReader.ReadInt32(28252) <> 0
        tmr_Promo_Mov.Enabled = PayloadReader.ReadInt32(28256) <> 0
        frPromocion_1.Visible = PayloadReader.ReadInt32(28260) <> 0
    End Sub

    ''' <summary>
    ''' Opens frmAviso modally over the area right of the point-of-sale panel. If the dialog result
    ''' matches the expected value, it closes this form and returns the changed flag.
    ''' </summary>
    Private Function ShowNoticeAndClose() As Boolean
        Dim tRet As Boolean = PayloadReader.ReadInt32(28264) <> 0
        Dim pPosicion As Point
        ' Width / divisor gives a Double, so CInt rounds the total and halves go to the even
        ' number. For example, a total of 350.5 becomes 350.
        pPosicion.X = CInt(Me.Left + PayloadReader.ReadInt32(28268) + PanelTPV.Left + PanelTPV.Width / PayloadReader.ReadDouble(28272))
        pPosicion.Y = Me.Top + PayloadReader.ReadInt32(28280)
        ' The width runs from the dialog's left edge to the form's right edge, minus a margin. The
        ' height covers the separator plus the space above PanelTPV.
        Dim sTamano As New Size(Me.Width - pPosicion.X - PayloadReader.ReadInt32(28284), SeparacionH1.Height + PanelTPV.Top)
        Dim frm As New frmAviso(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, pPosicion, sTamano, _sessionKey)
        If CInt(frm.ShowDialog()) = PayloadReader.ReadInt32(28288) Then
            tRet = PayloadReader.ReadInt32(28292) <> 0
            Close()
        End If

        Return tRet
    End Function

    ''' <summary>
    ''' Reads the Licencias_Tipos row with Clave 30. It returns the price column, a fallback when
    ''' that column is DBNull, or the initial default when the row is missing.
    ''' </summary>
    Public Function ObtenerPrecioCompleto() As Double
        Dim tRet As Double = PayloadReader.ReadDouble(28296)
        Dim s As String
        Dim dt As DataTableReader

        s = "Select * FROM  Licencias_Tipos WHERE Clave=30"
        dt = _dbConnection.ConsultaBD_DataTableReader(s)
        If dt.Read Then
            ' IIf evaluates both branches and returns Object, which is then converted to Double. A
            ' non-numeric value would throw here.
            tRet = IIf(IsDBNull(dt.Item(StringTable.ReadPrefixedString(32956))), PayloadReader.ReadInt32(28304), dt.Item(StringTable.ReadPrefixedString(32956)))
        End If
        dt.Close()

        Return tRet
    End Function

    ''' <summary>
    ''' Same as ObtenerPrecioCompleto, but for the row with Clave 10.
    ''' </summary>
    Public Function ObtenerPrecioBasico() As Double
        Dim tRet As Double = PayloadReader.ReadDouble(28308)
        Dim s As String
        Dim dt As DataTableReader

        s = "Select * FROM  Licencias_Tipos Where Clave = 10"
        dt = _dbConnection.ConsultaBD_DataTableReader(s)
        If dt.Read Then
            tRet = IIf(IsDBNull(dt.Item(StringTable.ReadPrefixedString(32956))), PayloadReader.ReadInt32(28316), dt.Item(StringTable.ReadPrefixedString(32956)))
        End If
        dt.Close()

        Return tRet
    End Function

End Class
End Namespace

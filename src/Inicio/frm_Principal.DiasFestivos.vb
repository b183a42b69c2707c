' Decides whether a date matches a table of year, month and day entries read through PayloadReader
' at fixed offsets and, on a match, records several entries through _database.GrabacionBD.
' IsSpecialDay first works out a Boolean flag from those entries, then, only when the flag is
' true, builds date strings from the current clock and numeric values from the same payload. It
' then sends four command strings in a fixed order. The flag is returned whether or not any writes
' happen. PayloadReader and StringTable supply every constant, so the behaviour depends entirely
' on what they return.
Imports AccessDatabase
Imports Utilidades

Namespace Inicio
Partial Public Class frm_Principal
    Inherits Form

#Region "Declaraciones"

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Takes the date to test, returns the flag that decides the writes, and reads no instance
    ''' state except _database.
    ''' </summary>
    Private Function IsSpecialDay(dFecha As DateTime) As Boolean
        ' The default result comes from the payload, so a date matching no entry can still return
        ' True and trigger the writes below.
        Dim d_DiaActFestivo As Boolean = PayloadReader.ReadInt32(18068) <> 0
        ' Two year entries are compared in order. If both read the same year, the second branch
        ' can never be reached, because the first one takes it.
        If dFecha.Year = PayloadReader.ReadInt32(18072) Then
            If dFecha.Month = PayloadReader.ReadInt32(18076) Then
                ' Each month entry holds two day values. VB's Or does not short-circuit, so both
                ' reads always run. A date with Day equal to either value sets the flag from the
                ' entry's third value, e.g. entry days 5 and 12 match Day 12.
                If dFecha.Day = PayloadReader.ReadInt32(18080) Or dFecha.Day = PayloadReader.ReadInt32(18084) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18088) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18092) Then
                ' Months are tested in an ElseIf chain, so only the first entry whose month equals
                ' dFecha.Month is checked. If a later entry repeats that month with other days,
                ' its days are never tested.
                If dFecha.Day = PayloadReader.ReadInt32(18096) Or dFecha.Day = PayloadReader.ReadInt32(18100) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18104) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18108) Then
                If dFecha.Day = PayloadReader.ReadInt32(18112) Or dFecha.Day = PayloadReader.ReadInt32(18116) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18120) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18124) Then
                If dFecha.Day = PayloadReader.ReadInt32(18128) Or dFecha.Day = PayloadReader.ReadInt32(18132) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18136) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18140) Then
                If dFecha.Day = PayloadReader.ReadInt32(18144) Or dFecha.Day = PayloadReader.ReadInt32(18148) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18152) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18156) Then
                If dFecha.Day = PayloadReader.ReadInt32(18160) Or dFecha.Day = PayloadReader.ReadInt32(18164) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18168) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18172) Then
                If dFecha.Day = PayloadReader.ReadInt32(18176) Or dFecha.Day = PayloadReader.ReadInt32(18180) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18184) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18188) Then
                If dFecha.Day = PayloadReader.ReadInt32(18192) Or dFecha.Day = PayloadReader.ReadInt32(18196) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18200) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18204) Then
                If dFecha.Day = PayloadReader.ReadInt32(18208) Or dFecha.Day = PayloadReader.ReadInt32(18212) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18216) <> 0
                End If
            End If
        ElseIf dFecha.Year = PayloadReader.ReadInt32(18220) Then
            ' The second year works the same way as the first, with twelve month entries against
            ' nine.
            If dFecha.Month = PayloadReader.ReadInt32(18224) Then
                If dFecha.Day = PayloadReader.ReadInt32(18228) Or dFecha.Day = PayloadReader.ReadInt32(18232) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18236) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18240) Then
                If dFecha.Day = PayloadReader.ReadInt32(18244) Or dFecha.Day = PayloadReader.ReadInt32(18248) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18252) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18256) Then
                If dFecha.Day = PayloadReader.ReadInt32(18260) Or dFecha.Day = PayloadReader.ReadInt32(18264) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18268) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18272) Then
                If dFecha.Day = PayloadReader.ReadInt32(18276) Or dFecha.Day = PayloadReader.ReadInt32(18280) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18284) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18288) Then
                If dFecha.Day = PayloadReader.ReadInt32(18292) Or dFecha.Day = PayloadReader.ReadInt32(18296) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18300) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18304) Then
                If dFecha.Day = PayloadReader.ReadInt32(18308) Or dFecha.Day = PayloadReader.ReadInt32(18312) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18316) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18320) Then
                If dFecha.Day = PayloadReader.ReadInt32(18324) Or dFecha.Day = PayloadReader.ReadInt32(18328) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18332) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18336) Then
                If dFecha.Day = PayloadReader.ReadInt32(18340) Or dFecha.Day = PayloadReader.ReadInt32(18344) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18348) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18352) Then
                If dFecha.Day = PayloadReader.ReadInt32(18356) Or dFecha.Day = PayloadReader.ReadInt32(18360) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18364) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18368) Then
                If dFecha.Day = PayloadReader.ReadInt32(18372) Or dFecha.Day = PayloadReader.ReadInt32(18376) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18380) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18384) Then
                If dFecha.Day = PayloadReader.ReadInt32(18388) Or dFecha.Day = PayloadReader.ReadInt32(18392) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18396) <> 0
                End If
            ElseIf dFecha.Month = PayloadReader.ReadInt32(18400) Then
                If dFecha.Day = PayloadReader.ReadInt32(18404) Or dFecha.Day = PayloadReader.ReadInt32(18408) Then
                    d_DiaActFestivo = PayloadReader.ReadInt32(18412) <> 0
                End If
            End If
        End If
        ' Everything below runs only on a True result. A False result skips all database activity.
        If d_DiaActFestivo Then
            Dim sFechaHoy, sFechaDesplazada As String
            Dim lValor1 As Long
            Dim dValor As Double
            Dim lValor2 As Long
            Dim iValor As Integer
            Dim dFechaActual As DateTime = DateTime.Now
            ' The same format string from StringTable formats both dates, so the two strings keep
            ' the same layout.
            sFechaHoy = dFechaActual.ToString(StringTable.ReadPrefixedString(33293))
            ' The clock is read again, so the shifted date starts from a slightly later instant
            ' than sFechaHoy.
            dFechaActual = DateTime.Now
            ' AddDays takes a Double, so the payload value may shift by fractional or negative
            ' days.
            dFechaActual = dFechaActual.AddDays(PayloadReader.ReadDouble(18416))
            sFechaDesplazada = dFechaActual.ToString(StringTable.ReadPrefixedString(33293))
            ' These four values are read once and shared by the statements below. lValor1 goes
            ' into every one of the three assembled statements.
            lValor1 = PayloadReader.ReadInt32(18424)
            dValor = PayloadReader.ReadDouble(18428)
            lValor2 = PayloadReader.ReadInt32(18436)
            iValor = PayloadReader.ReadInt32(18440)
            ' Weekday counts 1 to 7 from the given first day, e.g. with FirstDayOfWeek.Monday a
            ' Monday gives 1. On a match, the shifted date falls back to the current date and
            ' lValor2 is replaced, which changes the third statement.
            If Weekday(dFecha, CType(PayloadReader.ReadInt32(18444), FirstDayOfWeek)) = PayloadReader.ReadInt32(18448) Then
                dFechaActual = DateTime.Now
                sFechaDesplazada = dFechaActual.ToString(StringTable.ReadPrefixedString(33293))
                ' This replacement is the only value that differs between the weekday case and the
                ' normal case.
                lValor2 = PayloadReader.ReadInt32(18452)
            End If
            ' Runs first, before the three assembled statements. It joins two table strings with
            ' DatabaseHelper.BackupDirectory and MachineIdPart3.
            Dim iResultado1 As Integer = _database.GrabacionBD(StringTable.ReadPrefixedString(33314) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522))

            ' Each statement is built in an array whose slots come from payload indexes.
            ' String.Concat joins them in index order, not in the order they are assigned here.
            Dim sConsulta1 As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(18456))
            sConsulta1(PayloadReader.ReadInt32(18460)) = StringTable.ReadPrefixedString(33464)
            sConsulta1(PayloadReader.ReadInt32(18464)) = CStr(lValor1)
            sConsulta1(PayloadReader.ReadInt32(18468)) = StringTable.ReadPrefixedString(33622)
            sConsulta1(PayloadReader.ReadInt32(18472)) = CStr(iValor)
            sConsulta1(PayloadReader.ReadInt32(18476)) = StringTable.ReadPrefixedString(33651)
            ' Today's formatted date goes into the first statement, next to lValor1 and iValor.
            sConsulta1(PayloadReader.ReadInt32(18480)) = sFechaHoy
            sConsulta1(PayloadReader.ReadInt32(18484)) = StringTable.ReadPrefixedString(33656)
            sConsulta1(PayloadReader.ReadInt32(18488)) = DatabaseHelper.BackupDirectory
            sConsulta1(PayloadReader.ReadInt32(18492)) = DatabaseHelper.MachineIdPart3
            sConsulta1(PayloadReader.ReadInt32(18496)) = StringTable.ReadPrefixedString(29312)
            ' This call's return value is not kept, unlike the calls around it.
            _database.GrabacionBD(String.Concat(sConsulta1))

            ' The second statement follows the same layout, using lValor1 and dValor and the same
            ' BackupDirectory and MachineIdPart3 pair.
            Dim sConsulta2 As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(18500))
            sConsulta2(PayloadReader.ReadInt32(18504)) = StringTable.ReadPrefixedString(33665)
            sConsulta2(PayloadReader.ReadInt32(18508)) = CStr(lValor1)
            sConsulta2(PayloadReader.ReadInt32(18512)) = StringTable.ReadPrefixedString(33809)
            ' CStr formats the Double with the current culture, so the decimal separator depends
            ' on the machine's regional settings.
            sConsulta2(PayloadReader.ReadInt32(18516)) = CStr(dValor)
            sConsulta2(PayloadReader.ReadInt32(18520)) = StringTable.ReadPrefixedString(33656)
            sConsulta2(PayloadReader.ReadInt32(18524)) = DatabaseHelper.BackupDirectory
            sConsulta2(PayloadReader.ReadInt32(18528)) = DatabaseHelper.MachineIdPart3
            sConsulta2(PayloadReader.ReadInt32(18532)) = StringTable.ReadPrefixedString(29312)
            ' Runs after the first assembled statement, so any dependency between the two follows
            ' this fixed order.
            Dim iResultado2 As Integer = _database.GrabacionBD(String.Concat(sConsulta2))

            ' The third statement carries the shifted date and lValor2, so it is the one changed
            ' by the weekday check.
            Dim sConsulta3 As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(18536))
            sConsulta3(PayloadReader.ReadInt32(18540)) = StringTable.ReadPrefixedString(33828)
            sConsulta3(PayloadReader.ReadInt32(18544)) = CStr(lValor1)
            sConsulta3(PayloadReader.ReadInt32(18548)) = StringTable.ReadPrefixedString(33986)
            ' This holds the current date when the weekday check matched, and otherwise today plus
            ' the payload offset.
            sConsulta3(PayloadReader.ReadInt32(18552)) = sFechaDesplazada
            sConsulta3(PayloadReader.ReadInt32(18556)) = StringTable.ReadPrefixedString(33656)
            sConsulta3(PayloadReader.ReadInt32(18560)) = DatabaseHelper.BackupDirectory
            sConsulta3(PayloadReader.ReadInt32(18564)) = DatabaseHelper.MachineIdPart3
            sConsulta3(PayloadReader.ReadInt32(18568)) = StringTable.ReadPrefixedString(34013)
            ' lValor2 comes last, after the BackupDirectory and MachineIdPart3 pair, and is
            ' followed by a closing string from StringTable.
            sConsulta3(PayloadReader.ReadInt32(18572)) = CStr(lValor2)
            sConsulta3(PayloadReader.ReadInt32(18576)) = StringTable.ReadPrefixedString(25982)
            Dim iResultado3 As Integer = _database.GrabacionBD(String.Concat(sConsulta3))
        End If
        ' The result does not depend on whether the database calls succeeded. Their return values
        ' are never inspected.
        Return d_DiaActFestivo
    End Function

#End Region

End Class
End Namespace

' Decides whether a promotion applies and shows it on the main form. f_Promociones_Tienda and
' VigenciaPromocionacomprados run the same lookups, each query built from a string-table prefix,
' DatabaseHelper.BackupDirectory, DatabaseHelper.MachineIdPart3 and a common suffix.
' VigenciaPromocionacomprados fills the discount labels, stores the promotion end date in
' _lastClockUpdate and writes _elapsedMilliseconds, then opens the frmPromocion_1 popup. The
' tmr_Promo_1 tick and the popup's close handler pass those two fields to
' DatabaseHelper.UpdateRemainingTime, so the countdown uses whatever the promotion check last
' wrote. Other handlers scroll two banner images, rotate the banner text, open the clinics form
' and log an activation check.
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Controles"
#End Region

#Region "Dentro de una promoción"

    ''' <summary>
    ''' Returns the initial Resultado unless the first query returns a row that sets Activo, the
    ''' discount is above the threshold, the date test passes and the elapsed difference is below
    ''' _elapsedMilliseconds.
    ''' </summary>
    Private Function f_Promociones_Tienda() As Boolean
        Dim Resultado As Boolean = PayloadReader.ReadInt32(18580) <> 0
        Dim Activo As Boolean = PayloadReader.ReadInt32(18584) <> 0
        Dim pTienda As String = ""
        Dim vFechaInicio As Date
        Dim vFechaPromo As Date
        Dim vDto As Double = PayloadReader.ReadDouble(18588)
        Dim vIdPromocion As Long = PayloadReader.ReadInt32(18596)
        Dim vCajasLimite As Long = PayloadReader.ReadInt32(18600)
        Dim PQuery As String = ""

        ' If this query returns no row, Activo keeps its initial value and vFechaInicio stays at
        ' the default Date, midnight of 1 January of year 1.
        PQuery = StringTable.ReadPrefixedString(34020) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
        Dim drPromociones As DataTableReader = _database.ConsultaBD_DataTableReader(PQuery)
        If drPromociones.Read Then
            Activo = PayloadReader.ReadInt32(18604) <> 0
            pTienda = CStr(drPromociones.Item(StringTable.ReadPrefixedString(32956)))
            vFechaInicio = CDate(drPromociones.Item(StringTable.ReadPrefixedString(14431)))
            ' Only two substrings are removed before CLng, so any other non-numeric text left in
            ' this column makes CLng throw an InvalidCastException.
            Dim vTexto As String = CStr(drPromociones.Item(StringTable.ReadPrefixedString(34204)))
            vTexto = vTexto.Replace(StringTable.ReadPrefixedString(34217), "")
            vTexto = vTexto.Replace(StringTable.ReadPrefixedString(34238), "")
            vIdPromocion = CLng(vTexto)
        End If
        ' Each reader is closed before the variable is reused for the next query.
        drPromociones.Close()

        If Activo Then
            ' The time part is replaced by fixed values, so the comparison with Date.Now does not
            ' depend on the time stored in the row.
            Dim vFecha_Comp As New Date(vFechaInicio.Year, vFechaInicio.Month, vFechaInicio.Day, PayloadReader.ReadInt32(18608), PayloadReader.ReadInt32(18612), PayloadReader.ReadInt32(18616))

            PQuery = StringTable.ReadPrefixedString(34263) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
            drPromociones = _database.ConsultaBD_DataTableReader(PQuery)
            ' With no row, vDto keeps the value it was initialised with.
            If drPromociones.Read Then vDto = CDbl(drPromociones.Item(StringTable.ReadPrefixedString(14431)))
            drPromociones.Close()

            PQuery = StringTable.ReadPrefixedString(34441) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
            drPromociones = _database.ConsultaBD_DataTableReader(PQuery)
            If drPromociones.Read Then
                vFechaPromo = CDate(drPromociones.Item(StringTable.ReadPrefixedString(14431)))
                ' This writes the form-level field even when the function ends up returning the
                ' initial Resultado, and the countdown handlers read it later.
                _elapsedMilliseconds = CLng(drPromociones.Item(StringTable.ReadPrefixedString(32956)))
            End If
            drPromociones.Close()

            ' Ver si estoy dentro de una fecha de promoción
            If vDto > PayloadReader.ReadDouble(18620) And If(Date.Compare(vFecha_Comp, Date.Now) > PayloadReader.ReadInt32(18628), 1, 0) = PayloadReader.ReadInt32(18632) Then
                ' DateDiff runs from the rebuilt start date to now, with its interval and week
                ' settings read as numbers and cast to the enums; a vDif equal to
                ' _elapsedMilliseconds fails the strict test below.
                Dim vDif As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(18636), DateInterval), vFecha_Comp, Date.Now, CType(PayloadReader.ReadInt32(18640), FirstDayOfWeek), CType(PayloadReader.ReadInt32(18644), FirstWeekOfYear)))
                If vDif < _elapsedMilliseconds Then Resultado = PayloadReader.ReadInt32(18648) <> 0
            End If
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Same first lookup as f_Promociones_Tienda. A store name matching a string-table entry takes
    ''' its discount and end date from a fixed ladder, and any other name takes them from the
    ''' database. Only if the final date and elapsed tests pass does it update the labels and open
    ''' the popup.
    ''' </summary>
    Private Sub VigenciaPromocionacomprados()
        Dim vPromoDentroFecha As Boolean = PayloadReader.ReadInt32(18652) <> 0
        Dim vNombreTienda As String = ""
        Dim vFecha_Fin_Promo As Date
        Dim vFecha_Promocion As Date
        Dim vDto As Double = PayloadReader.ReadDouble(18656)
        Dim vIdPromocion As Long = PayloadReader.ReadInt32(18664)
        Dim vCajas As Long = PayloadReader.ReadInt32(18668)

        Dim pQuery As String = StringTable.ReadPrefixedString(34020) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
        Dim drDatosPromociones As DataTableReader = _database.ConsultaBD_DataTableReader(pQuery)
        If drDatosPromociones.Read Then
            vPromoDentroFecha = PayloadReader.ReadInt32(18672) <> 0
            vNombreTienda = CStr(drDatosPromociones.Item(StringTable.ReadPrefixedString(32956)))
            vFecha_Fin_Promo = CDate(drDatosPromociones.Item(StringTable.ReadPrefixedString(14431)))
            Dim vTexto As String = CStr(drDatosPromociones.Item(StringTable.ReadPrefixedString(34204)))
            vTexto = vTexto.Replace(StringTable.ReadPrefixedString(34217), "")
            vTexto = vTexto.Replace(StringTable.ReadPrefixedString(34238), "")
            vIdPromocion = CLng(vTexto)
        End If
        drDatosPromociones.Close()

        ' Nothing else runs unless the first query returned a row and set this flag.
        If vPromoDentroFecha Then
            Dim vFecha_Comp_Fin_Promo As New Date(vFecha_Fin_Promo.Year, vFecha_Fin_Promo.Month, vFecha_Fin_Promo.Day, PayloadReader.ReadInt32(18676), PayloadReader.ReadInt32(18680), PayloadReader.ReadInt32(18684))

            ' On this branch _elapsedMilliseconds is a fixed value rather than one read from the
            ' database.
            If vNombreTienda = StringTable.ReadPrefixedString(11174) Then
                _elapsedMilliseconds = PayloadReader.ReadInt32(18696)
                Dim vDias As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(18700), DateInterval), vFecha_Comp_Fin_Promo, Date.Now, CType(PayloadReader.ReadInt32(18704), FirstDayOfWeek), CType(PayloadReader.ReadInt32(18708), FirstWeekOfYear)))
                ' The branches are tested in order and only the first match applies, so their
                ' order decides which discount wins. If none matches, vDto keeps its initial value
                ' and the end date is not shifted.
                If If(vDias > PayloadReader.ReadInt32(18712), 1, 0) = PayloadReader.ReadInt32(18716) Then
                    vDto = PayloadReader.ReadDouble(18720)
                ElseIf If(vDias > PayloadReader.ReadInt32(18728), 1, 0) = PayloadReader.ReadInt32(18732) Then
                    vDto = PayloadReader.ReadDouble(18736)
                    ' Each later step also pushes the comparison date forward, which moves the
                    ' start point for the DateDiff further down.
                    vFecha_Comp_Fin_Promo = vFecha_Comp_Fin_Promo.AddDays(PayloadReader.ReadDouble(18744))
                ElseIf If(vDias > PayloadReader.ReadInt32(18752), 1, 0) = PayloadReader.ReadInt32(18756) Then
                    vDto = PayloadReader.ReadDouble(18760)
                    vFecha_Comp_Fin_Promo = vFecha_Comp_Fin_Promo.AddDays(PayloadReader.ReadDouble(18768))
                ElseIf If(vDias > PayloadReader.ReadInt32(18776), 1, 0) = PayloadReader.ReadInt32(18780) Then
                    vDto = PayloadReader.ReadDouble(18784)
                    vFecha_Comp_Fin_Promo = vFecha_Comp_Fin_Promo.AddDays(PayloadReader.ReadDouble(18792))
                ElseIf If(vDias > PayloadReader.ReadInt32(18800), 1, 0) = PayloadReader.ReadInt32(18804) Then
                    vDto = PayloadReader.ReadDouble(18808)
                    vFecha_Comp_Fin_Promo = vFecha_Comp_Fin_Promo.AddDays(PayloadReader.ReadDouble(18816))
                ElseIf If(vDias > PayloadReader.ReadInt32(18824), 1, 0) = PayloadReader.ReadInt32(18828) Then
                    vDto = PayloadReader.ReadDouble(18832)
                    vFecha_Comp_Fin_Promo = vFecha_Comp_Fin_Promo.AddDays(PayloadReader.ReadDouble(18840))
                End If
            Else
                ' Other stores use the same discount and period queries as f_Promociones_Tienda.
                pQuery = StringTable.ReadPrefixedString(34263) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                drDatosPromociones = _database.ConsultaBD_DataTableReader(pQuery)
                If drDatosPromociones.Read Then vDto = CDbl(drDatosPromociones.Item(StringTable.ReadPrefixedString(14431)))
                drDatosPromociones.Close()

                pQuery = StringTable.ReadPrefixedString(34441) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                drDatosPromociones = _database.ConsultaBD_DataTableReader(pQuery)
                If drDatosPromociones.Read Then
                    vFecha_Promocion = CDate(drDatosPromociones.Item(StringTable.ReadPrefixedString(14431)))
                    _elapsedMilliseconds = CLng(drDatosPromociones.Item(StringTable.ReadPrefixedString(32956)))
                End If
                drDatosPromociones.Close()
            End If

            ' Verificar si estoy dentro de una fecha de promoción
            If vDto > PayloadReader.ReadDouble(18848) And If(Date.Compare(vFecha_Comp_Fin_Promo, Date.Now) > PayloadReader.ReadInt32(18856), 1, 0) = PayloadReader.ReadInt32(18860) Then
                ' The difference is measured from the end date, which may already have been
                ' shifted by the ladder above.
                Dim vDif As Integer = CInt(DateDiff(CType(PayloadReader.ReadInt32(18864), DateInterval), vFecha_Comp_Fin_Promo, Date.Now, CType(PayloadReader.ReadInt32(18868), FirstDayOfWeek), CType(PayloadReader.ReadInt32(18872), FirstWeekOfYear)))

                If vDif < _elapsedMilliseconds Then
                    ' A further query supplies the box count. vCajas is only replaced when the
                    ' IsDBNull test gives the expected 1 or 0; otherwise it keeps its initial
                    ' value.
                    pQuery = StringTable.ReadPrefixedString(34639) & DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3 & StringTable.ReadPrefixedString(522)
                    drDatosPromociones = _database.ConsultaBD_DataTableReader(pQuery)
                    If drDatosPromociones.Read Then
                        If If(IsDBNull(drDatosPromociones.Item(StringTable.ReadPrefixedString(32956))), 1, 0) = PayloadReader.ReadInt32(18876) Then vCajas = CLng(drDatosPromociones.Item(StringTable.ReadPrefixedString(34823)))
                    End If
                    drDatosPromociones.Close()

                    ' The promotion id is saved before any label changes, so it is recorded even
                    ' if building the popup fails later.
                    DatabaseHelper.SaveStatusRecord(vIdPromocion)

                    ' The count is shown with a suffix only when the comparison matches; otherwise
                    ' the label is cleared.
                    If If(vCajas < PayloadReader.ReadInt32(18880), 1, 0) = PayloadReader.ReadInt32(18884) Then
                        lblComprados.Text = CStr(vCajas) & StringTable.ReadPrefixedString(34834)
                    Else
                        lblComprados.Text = ""
                    End If

                    ' The id is taken from the label text minus a fixed substring.
                    Dim vIDAzure As String = lblIDAzure.Text.Replace(StringTable.ReadPrefixedString(33136), "")
                    lblDescuento.Text = vDto.ToString & StringTable.ReadPrefixedString(9111)
                    ' cmdComprarPromo_Click reads this Tag back with CLng to know which promotion
                    ' was bought.
                    lblDescuento.Tag = vIdPromocion
                    ' After the first substitution the placeholder is gone from Label13.Text, so
                    ' later calls leave the label as it is unless vIDAzure contains that
                    ' placeholder text.
                    Label13.Text = Label13.Text.Replace(StringTable.ReadPrefixedString(9114), vIDAzure)
                    ' The countdown handlers use this adjusted end date as their reference.
                    _lastClockUpdate = vFecha_Comp_Fin_Promo

                    ' The popup is placed just below frHijo, with its left edge set from
                    ' cmd_Salir's right edge minus an offset.
                    Dim vTop As Integer = frHijo.Top + frHijo.Height
                    Dim vLeft As Integer = frHijo.Left + cmd_Salir.Left + cmd_Salir.Width - PayloadReader.ReadInt32(18888)
                    ' Each call creates a new popup, and assigning it to the WithEvents field
                    ' moves the Cierra_Promocion_1 handler onto the new instance.
                    avisoPromo_1 = New frmPromocion_1(vDto, vFecha_Comp_Fin_Promo, vIDAzure, _elapsedMilliseconds, fr_SeparacionH2.BackColor, lblTitulo.ForeColor, StringTable.ReadPrefixedString(3155), New Point(vLeft, vTop), PayloadReader.ReadInt32(18892) <> 0)
                    avisoPromo_1.Show()
                End If
            End If
        End If
    End Sub
#End Region

#Region "Marquesina"
    ''' <summary>
    ''' Both boxes move by their step on each tick.
    ''' </summary>
    Private Sub tmrMovMarquesina_Tick(sender As Object, e As EventArgs) Handles tmrMovMarquesina.Tick
        ' Mover par y despues mover impar para que quede seguido
        _picBannerLeft.Left = _picBannerLeft.Left + PayloadReader.ReadInt32(19224)
        _picBannerRight.Left = _picBannerRight.Left + PayloadReader.ReadInt32(19228)
        ' When the test passes, the boxes swap roles and the new right box is placed so its right
        ' edge sits at a fixed X, keeping the two images joined.
        If If(_picBannerLeft.Left < frImagenesMarquesina.Width, 1, 0) = PayloadReader.ReadInt32(19232) Then
            Dim picTemp As PictureBox
            picTemp = _picBannerLeft
            _picBannerLeft = _picBannerRight
            _picBannerRight = picTemp
            _picBannerRight.Location =
                New Point((PayloadReader.ReadInt32(19236) - _picBannerRight.Width), PayloadReader.ReadInt32(19240))
            ' The tick right after a swap uses a different interval from the normal scrolling
            ' ticks.
            tmrMovMarquesina.Interval = PayloadReader.ReadInt32(19244)
        Else
            tmrMovMarquesina.Interval = PayloadReader.ReadInt32(19248)
        End If
    End Sub
#End Region

#Region "Contadores"
    Private Sub tmr_Promo_1_Tick(sender As Object, e As EventArgs) Handles tmr_Promo_1.Tick
        ' The end date and length come from the fields that VigenciaPromocionacomprados sets, and
        ' the helper also receives the label, the frame and this timer.
        DatabaseHelper.UpdateRemainingTime(_lastClockUpdate, _elapsedMilliseconds, lblHoras, frPromocion_1, tmr_Promo_1)
    End Sub

    ''' <summary>
    ''' Resets the promotion panel's colours to the title colour, runs one countdown update, then
    ''' sets the timer's state and the panel's visibility from read values.
    ''' </summary>
    Private Sub avisoPromo_1_Cierra_Promocion_1() Handles avisoPromo_1.Cierra_Promocion_1
        frPromocion_1.BackColor = frHijo.BackColor
        Label14.ForeColor = lblTitulo.ForeColor
        lblDescuento.ForeColor = lblTitulo.ForeColor
        Label13.ForeColor = lblTitulo.ForeColor
        Label11.ForeColor = lblTitulo.ForeColor
        lblHoras.ForeColor = lblTitulo.ForeColor
        DatabaseHelper.UpdateRemainingTime(_lastClockUpdate, _elapsedMilliseconds, lblHoras, frPromocion_1, tmr_Promo_1)
        frPromocion_1.BackColor = Color.White
        tmr_Promo_1.Enabled = PayloadReader.ReadInt32(19272) <> 0
        frPromocion_1.Visible = PayloadReader.ReadInt32(19276) <> 0
    End Sub
#End Region

#Region "Banner promociones"
    Private Sub cmdComprarPromo_Click(sender As Object, e As EventArgs) Handles cmdComprarPromo.Click
        ' Reuses the buy-link handler with cmdComprar as the sender. If no promotion has been
        ' shown, Tag is Nothing and CLng gives 0.
        OpenLink(cmdComprar, EventArgs.Empty)
        DatabaseHelper.SaveStatusUpdate(CLng(lblDescuento.Tag))
    End Sub
#End Region

#Region "Cambio cartel banner"
    Private Sub tmrBanner_Tick(sender As Object, e As EventArgs) Handles TmrBanner.Tick
        ' When the start position is one more than the count taken from the left, this rotates the
        ' text; for example "ABCD" with 2 and 1 becomes "BCDA".
        _bannerText = Mid(_bannerText, PayloadReader.ReadInt32(19280)) + Strings.Left(_bannerText, PayloadReader.ReadInt32(19284))
        lblBanner.Text = _bannerText
    End Sub
#End Region

#Region "Bloqueo y visibilidad"

    Private Sub cmdClinicas_Click(sender As Object, e As EventArgs) Handles cmdClinicas.Click
        ' The clinics form is only created and shown when ValidarLicencia returns True. It gets
        ' the shared connection, backup paths, resizer and connection info.
        If ValidarLicencia() Then
            Dim vfrm_Principal As Clinicas.frm_Principal = Clinicas.frm_Principal.Instance(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, _connectionInfo, PayloadReader.ReadInt32(19252))
            vfrm_Principal.Show()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button2 only becomes usable through Button1.
        Button2.Visible = PayloadReader.ReadInt32(19256) <> 0
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The activation result is logged with a different flag in each branch and shown through
        ' Button1's colour. Button2's visibility is set again after either branch.
        If DatabaseHelper.CheckActivation() Then
            DatabaseHelper.LogAccess(PayloadReader.ReadInt32(19260) <> 0)
            Button1.BackColor = Color.Pink
        Else
            DatabaseHelper.LogAccess(PayloadReader.ReadInt32(19264) <> 0)
            Button1.BackColor = Color.Honeydew
        End If
        Button2.Visible = PayloadReader.ReadInt32(19268) <> 0
    End Sub

#End Region

End Class
End Namespace

' Reads application and license state from the database and shows it on the main form, and writes
' one record back when the form is closed. ObtenerUsuarioAplicacion looks up a row keyed on
' DatabaseHelper's backup directory and file name and may set DatabaseHelper.AppUserId.
' RefreshLicenseInfo runs queries in sequence through _dbConnection and _licenseHelper, reusing
' one reader variable for each, and fills the title, caption, license labels, trial controls,
' terminal label, _commercialName and the update label. SaveAndClose calls Update_BD_Local with a
' condition built from the same directory and file name before closing the form.
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Public Sub ObtenerUsuarioAplicacion()

        ' Single quotes in the directory and file name are doubled so that they stay inside the
        ' SQL string literal: a name such as O'Neil is sent as O''Neil.
        Dim BD_Remoto As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(31852) & Replace(DatabaseHelper.BackupDirectory, "'", "''") & Replace(DatabaseHelper.BackupFileName, "'", "''") & StringTable.ReadPrefixedString(522))

        ' If no row comes back, AppUserId keeps whatever value it already had.
        If BD_Remoto.Read Then

            If IsDBNull(BD_Remoto.Item(StringTable.ReadPrefixedString(32018))) Then
                ' A null column sets AppUserId to a fixed value instead of leaving it unchanged.
                DatabaseHelper.AppUserId = PayloadReader.ReadInt32(26684)
            Else
                ' A non-null value is taken only when its text is longer than the threshold; a
                ' shorter value also leaves AppUserId unchanged.
                If BD_Remoto.Item(StringTable.ReadPrefixedString(32018)).ToString.Length > PayloadReader.ReadInt32(26688) Then
                    ' The column value is converted implicitly to the type of AppUserId, so a
                    ' value that does not convert throws here.
                    DatabaseHelper.AppUserId = BD_Remoto.Item(StringTable.ReadPrefixedString(32018))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order of steps matters: the license type is read before the labels that show it, and
    ''' each later query overwrites BD_Remoto.
    ''' </summary>
    Private Sub RefreshLicenseInfo()

        Dim BD_Remoto As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(31089))

        If BD_Remoto.Read Then
            Me.lblTitulo.Text = BD_Remoto.Item(StringTable.ReadPrefixedString(19434))
        End If

        ' TipoLic is read again after a trial starts, so it must be a variable rather than read
        ' once.
        Dim TipoLic As Integer = _licenseHelper.ObtenerTipoLic()

        'Caption del formulario
        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            Me.Text = String.Concat(StringTable.ReadPrefixedString(47750), DatabaseHelper.GetProgramName(), StringTable.ReadPrefixedString(47769), CStr(DatabaseHelper.StartTime.Year), StringTable.ReadPrefixedString(30281))
        Else
            Me.Text = String.Concat(DatabaseHelper.GetProgramName(), StringTable.ReadPrefixedString(47769), CStr(DatabaseHelper.StartTime.Year), StringTable.ReadPrefixedString(30281))
        End If

        ' Replace swaps the placeholder inside the label's existing text, so once the placeholder
        ' has been replaced, a second call finds nothing to substitute unless the text is reset
        ' first.
        Me.lblInfoLicencia.Text = Me.lblInfoLicencia.Text.Replace(StringTable.ReadPrefixedString(14752), DatabaseHelper.GetStatusText(TipoLic))
        Me.lblTipoLicencia.Text = DatabaseHelper.GetStatusText(TipoLic)
        If TipoLic = PayloadReader.ReadInt32(26716) Then
            'Controles relativos a la version gratuita
            If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
                Me.lblGratuita.Text = StringTable.ReadPrefixedString(47774)
                Me.lblGratuita.Visible = PayloadReader.ReadInt32(26720) <> 0
            Else
                Me.lblGratuita.Visible = PayloadReader.ReadInt32(26724) <> 0
            End If

            Dim txttipo As New LicenseChecker(StringTable.ReadPrefixedString(732), DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            ' Only when the usage count equals the fixed value does this branch either start the
            ' short trial or show the activation buttons and their highlight timer.
            If txttipo.GetUsageCount(StringTable.ReadPrefixedString(47801)) = PayloadReader.ReadInt32(26728) Then

                If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
                    txttipo.StartShortTrial()
                    ' StartShortTrial can change the license type, so it is read again; otherwise
                    ' the labels below would still show the old type.
                    TipoLic = _licenseHelper.ObtenerTipoLic()
                    ' The label text is reset to a fresh template so that the Replace on the next
                    ' line has a placeholder to fill.
                    Me.lblInfoLicencia.Text = StringTable.ReadPrefixedString(20347)
                    Me.lblInfoLicencia.Text = Me.lblInfoLicencia.Text.Replace(StringTable.ReadPrefixedString(14752), DatabaseHelper.GetStatusText(TipoLic))
                    Me.lblTipoLicencia.Text = DatabaseHelper.GetStatusText(TipoLic)

                    Me.lblGratuita.Visible = PayloadReader.ReadInt32(26732) <> 0

                Else
                    'Los botones de pasar a básico invisibles salvo que este sin inicar
                    Me.cmdActivarBasico.Visible = PayloadReader.ReadInt32(26736) <> 0
                    Me.tmrResaltoBasico.Enabled = PayloadReader.ReadInt32(26740) <> 0
                    Me.cmdPasarBasico.Visible = PayloadReader.ReadInt32(26744) <> 0
                End If

            End If

        Else
            Me.lblGratuita.Visible = PayloadReader.ReadInt32(26748) <> 0
        End If

        If StringTable.ReadPrefixedString(732).Contains(StringTable.ReadPrefixedString(3095)) Then
            'Label de caducidad giratia
            Dim Top As Integer = Me.lblCaducidadPellarix.Top

            ' The placeholder is filled with the expiry date, formatted with the pattern from the
            ' string table.
            Me.lblCaducidadPellarix.Text = Me.lblCaducidadPellarix.Text.Replace(StringTable.ReadPrefixedString(14752), Format(_licenseHelper.ObtenerFechaCaducidad(), StringTable.ReadPrefixedString(33293)))
            ' The expiry label and the info label swap positions, and Top holds the old value
            ' because this line overwrites it.
            Me.lblCaducidadPellarix.Top = Me.lblInfoLicencia.Top
            Me.lblCaducidadPellarix.Visible = PayloadReader.ReadInt32(26752) <> 0

            Me.lblInfoLicencia.Top = Top
        End If


        'Estado del servidor:
        BD_Remoto = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(47814))

        If BD_Remoto.Read Then
            ' The column value is compared as an Object against the threshold, so the comparison
            ' is resolved at run time. The second query runs only when the value exceeds the
            ' threshold.
            If BD_Remoto.Item(StringTable.ReadPrefixedString(14270)) > PayloadReader.ReadInt32(26756) Then
                lblTerminal.Visible = PayloadReader.ReadInt32(26764) <> 0
                ' This is the same query as in ObtenerUsuarioAplicacion, and it uses the same
                ' quote doubling.
                BD_Remoto = _dbConnection.ConsultaBD_DataTableReader(String.Concat(StringTable.ReadPrefixedString(31852), Replace(DatabaseHelper.BackupDirectory, "'", "''"), Replace(DatabaseHelper.BackupFileName, "'", "''"), StringTable.ReadPrefixedString(522)))

                If BD_Remoto.Read Then

                    'Info sobre el servidor
                    lblTerminal.Text = StringTable.ReadPrefixedString(47929) & BD_Remoto.Item(StringTable.ReadPrefixedString(32001))

                End If
            End If
        End If


        BD_Remoto = _dbConnection.ConsultaBD_DataTableReader(StringTable.ReadPrefixedString(31631))

        If BD_Remoto.Read Then

            ' IIf evaluates both branches, so the column is read twice, and a null becomes an
            ' empty string.
            _commercialName = IIf(IsDBNull(BD_Remoto.Item(StringTable.ReadPrefixedString(19434))), "", BD_Remoto.Item(StringTable.ReadPrefixedString(19434)))

        End If


        'Actualizaciones disponibles?
        If DatabaseHelper.CheckActivation() Then
            ' The result of CheckActivation alone decides which of the two texts the label shows.
            Me.lblActualizaciones.Text = StringTable.ReadPrefixedString(43238)
        Else
            Me.lblActualizaciones.Text = StringTable.ReadPrefixedString(47948)
        End If

    End Sub

    Private Sub SaveAndClose(sender As Object, e As EventArgs) Handles cmd_Salir.Click

        ' The update runs before Close, so the record is written while the connection and form
        ' state are still available. Its condition is keyed on the quote-doubled directory and
        ' file name, like the queries above.
        _dbConnection.Update_BD_Local(StringTable.ReadPrefixedString(19952), StringTable.ReadPrefixedString(32144), "", PayloadReader.ReadInt32(26768) <> 0, String.Concat(StringTable.ReadPrefixedString(20009), Replace(DatabaseHelper.BackupDirectory, "'", "''"), Replace(DatabaseHelper.BackupFileName, "'", "''"), StringTable.ReadPrefixedString(522)), PayloadReader.ReadInt32(26772) <> 0, "", "", "", PayloadReader.ReadInt32(26776))

        Me.Close()

    End Sub

End Class
End Namespace

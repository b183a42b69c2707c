' Sets the registration form's starting state from license and database data. Helper calls combine
' the app info, disk and login domain into an activation status, a license type and a stored
' message; the message is appended to the title. A query keyed by the disk yields a series value,
' and the license type, that value's length, a recent-update check and internet availability then
' decide which buttons and panels appear. Every visibility flag, comparison mode and array index
' comes from a PayloadReader read.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.IO
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

    Sub PantallaInicial()
        _activationStatus = (RegistrationHelper.BuildLicenseKey(_appInfo, _disk, _loginDomain, _connectionManager))
        _licenseHelper = New Utilidades.Utilidades1(_connectionManager,
                                                    _disk,
                                                    _loginDomain,
                                                    _appInfo,
                                                    DatabaseHelper.AppDirectory)
        ' Drives Button1's visibility in the license-type checks below.
        _licenseType = _licenseHelper.ObtenerTipoLic
        ' Swaps a fixed marker in Label4's text for today's date in the current culture's short
        ' format.
        Label4.Text = Label4.Text.Replace(StringTable.ReadPrefixedString(55856), Date.Now.ToShortDateString())
        ' Kept on the shared helper, keyed by disk plus login domain, and used as the last title
        ' part.
        RegistrationHelper.PendingMessage = RegistrationHelper.ReadStoredValue(_connectionManager, _disk + _loginDomain, _appInfo)

        ' String.Concat joins the parts in array order, so the stored indices decide the order;
        ' unfilled slots join as empty text.
        Dim titleParts As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(32256))
        titleParts(PayloadReader.ReadInt32(32260)) = lblTitulo.Text
        titleParts(PayloadReader.ReadInt32(32264)) = StringTable.ReadPrefixedString(9640)
        titleParts(PayloadReader.ReadInt32(32268)) = TranslateSourceText()
        titleParts(PayloadReader.ReadInt32(32272)) = StringTable.ReadPrefixedString(55877)
        titleParts(PayloadReader.ReadInt32(32276)) = RegistrationHelper.PendingMessage
        lblTitulo.Text = String.Concat(titleParts)

        Dim cSERIE As String = ""
        Dim sSQL As String = StringTable.ReadPrefixedString(14457) + _disk + RegistrationHelper.FileSuffix + StringTable.ReadPrefixedString(522)
        Dim adaptadorAux As OleDbDataAdapter = New OleDbDataAdapter(sSQL, _dbConnection)
        Dim dtrAux As DataTable = New DataTable
        Dim res As Integer
        res = adaptadorAux.Fill(dtrAux)
        Dim dtrAux2 As DataTableReader = dtrAux.CreateDataReader
        ' Only the first row is read; with no rows cSERIE stays empty, so its length is zero.
        If dtrAux2.Read Then
            cSERIE = dtrAux2.Item(StringTable.ReadPrefixedString(14431))
        End If
        dtrAux2.Close()

        cmdRecuperacion.Visible = PayloadReader.ReadInt32(32280) <> 0

        ' Any of the five matches sets Button1 from one stored flag; otherwise the series length
        ' may set it; if neither holds, Button1 keeps its existing visibility.
        If StrComp(_licenseType, StringTable.ReadPrefixedString(10909), If(PayloadReader.ReadInt32(32284) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(32288) _
            Or StrComp(_licenseType, StringTable.ReadPrefixedString(9105), If(PayloadReader.ReadInt32(32292) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(32296) _
            Or StrComp(_licenseType, StringTable.ReadPrefixedString(11121), If(PayloadReader.ReadInt32(32300) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(32304) _
            Or StrComp(_licenseType, StringTable.ReadPrefixedString(11240), If(PayloadReader.ReadInt32(32308) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(32312) _
            Or StrComp(_licenseType, StringTable.ReadPrefixedString(11068), If(PayloadReader.ReadInt32(32316) <> 0, CompareMethod.Text, CompareMethod.Binary)) = PayloadReader.ReadInt32(32320) Then
            Button1.Visible = PayloadReader.ReadInt32(32324) <> 0
        ElseIf cSERIE.Length = PayloadReader.ReadInt32(32328) Then
            Button1.Visible = PayloadReader.ReadInt32(32332) <> 0
        End If

        lblAvisoHora.Visible = PayloadReader.ReadInt32(32336) <> 0
        cmdRegistrar.Visible = PayloadReader.ReadInt32(32340) <> 0
        ' Runs after the defaults so a recent update overrides both values.
        If CheckRecentUpdate() = True Then
            cmdRegistrar.Visible = PayloadReader.ReadInt32(32344) <> 0
            lblAvisoHora.Visible = PayloadReader.ReadInt32(32348) <> 0
        End If
        cmdSolicitar.BackColor = System.Drawing.Color.LimeGreen
        ' And, not AndAlso, so IsInternetAvailable runs even when the trial test fails.
        If RegistrationHelper.IsInternetAvailable() And (If(_isTrialAllowed, 1, 0) = PayloadReader.ReadInt32(32352)) Then
            frInsertarRegistro.Visible = PayloadReader.ReadInt32(32356) <> 0
            cmdSolicitar.Visible = PayloadReader.ReadInt32(32360) <> 0
        End If

        Me.BackColor = _colorizer.ObtenerColor_Barras
    End Sub

End Class
End Namespace

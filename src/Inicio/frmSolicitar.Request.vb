' Collects a name, an email and an optional reason, checks them, and sends them with values read
' from the machine and the database as a URL query loaded in a WebBrowser created in code.
' OnSendClick runs ValidarCampos, then RunSend and Enviar. Enviar builds two arrays that share one
' index, one of field names and one of values, and passes both to SendRequestByUrl. The form
' fields Reason and Caption, Disk, Processor, DatabaseName, _connectionManager and _dbConnection
' are state shared across these methods. Numbers and text come from PayloadReader.ReadInt32 and
' StringTable.ReadPrefixedString at fixed offsets.
Imports System.Web
Imports System.Data.OleDb
Imports AccessDatabase

Namespace Inicio
Partial Public Class frmSolicitar
    Inherits System.Windows.Forms.Form

    Private Sub OnExitClick(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub OnTextBoxEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAutorizacion.GotFocus, txtEmail.GotFocus, txtNombre.GotFocus, txtOtros.GotFocus
        ' Records which of the four boxes last gained focus before the box is highlighted and its
        ' text selected.
        _lastFocusedTextBox = CType(sender, TextBox)
        Dim aux As TextBox
        aux = CType(sender, TextBox)
        aux.BackColor = Color.Yellow
        aux.SelectAll()
    End Sub

    Private Sub OnSendClick(sender As Object, e As EventArgs) Handles cmdEnvio.Click
        ' The send runs before the wait frame and timer are touched. The frame is moved onto the
        ' send button, raised by a stored offset, and then the dialog result is set and the form
        ' closes.
        If ValidarCampos() Then
            RunSend()
            frEspera.Visible = PayloadReader.ReadInt32(8604) <> 0
            frEspera.Location = cmdEnvio.Location
            frEspera.Top = cmdEnvio.Top - PayloadReader.ReadInt32(8608)
            tmrEspera.Enabled = PayloadReader.ReadInt32(8612) <> 0
            Me.DialogResult = CType(PayloadReader.ReadInt32(8616), System.Windows.Forms.DialogResult)
            Me.Close()
        End If
    End Sub

    Public Function ValidarCampos() As Boolean
        ' Ok keeps its stored starting value unless the name is non-empty and the email passes.
        ' The name is checked first, so an empty name reports only the name and moves focus there,
        ' even if the email is also bad.
        Dim Ok As Boolean = PayloadReader.ReadInt32(8620) <> 0

        If txtNombre.Text <> "" Then
            If IsValidEmail(txtEmail.Text) Then
                Ok = PayloadReader.ReadInt32(8632) <> 0
            Else
                MsgBox(StringTable.ReadPrefixedString(13281), CType(PayloadReader.ReadInt32(8636), MsgBoxStyle), StringTable.ReadPrefixedString(13539))
                txtEmail.Focus()
            End If
        Else
            MsgBox(StringTable.ReadPrefixedString(13568), CType(PayloadReader.ReadInt32(8640), MsgBoxStyle), StringTable.ReadPrefixedString(13673))
            txtNombre.Focus()
        End If

        Return Ok
    End Function

    Private Function IsValidEmail(ByVal strEmail As String) As Boolean
        ' An empty address returns the starting flag unchanged. The first InStr finds one marker
        ' string. The second search starts at that marker's position, so the second marker must
        ' appear at or after the first for the address to pass.
        Dim valido As Boolean = PayloadReader.ReadInt32(8644) <> 0

        If strEmail <> "" Then
            If InStr(PayloadReader.ReadInt32(8656), strEmail, StringTable.ReadPrefixedString(11537), CType(PayloadReader.ReadInt32(8660), CompareMethod)) > PayloadReader.ReadInt32(8664) Then
                If InStr(InStr(PayloadReader.ReadInt32(8668), strEmail, StringTable.ReadPrefixedString(11537), CType(PayloadReader.ReadInt32(8672), CompareMethod)), strEmail, StringTable.ReadPrefixedString(9648), CType(PayloadReader.ReadInt32(8676), CompareMethod)) > PayloadReader.ReadInt32(8680) Then
                    valido = PayloadReader.ReadInt32(8684) <> 0
                End If
            End If
        End If

        Return valido
    End Function

    Private Sub RunSend()
        Enviar()
    End Sub

    Public Sub Enviar()
        Dim Resultado As String = ""
        ' indice holds field names and vector the matching values. SendRequestByUrl pairs them
        ' only by position, so every name and value below must go into matching slots.
        Dim indice As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(8688))
        Dim vector As String() = StringArrayFactory.Create(PayloadReader.ReadInt32(8692))
        Dim Utilidad As New Utilidades.Utilidades1(_connectionManager, Disk, Processor, DatabaseName, DatabaseHelper.AppDirectory)
        Dim tipoLic As Integer = Utilidad.ObtenerTipoLic
        Dim NombreEmp As String = ""
        Dim SQL As String = StringTable.ReadPrefixedString(13716)
        ' Only the first row is read. NombreEmp stays empty when the query returns no rows.
        Dim rs As DataTableReader = _connectionManager.ConsultaBD_DataTableReader(SQL)
        If rs.Read Then
            NombreEmp = CStr(rs.Item(PayloadReader.ReadInt32(8696)))
        End If
        Dim localizacion As String
        localizacion = System.Globalization.RegionInfo.CurrentRegion.ToString()
        Dim correo As String = DatabaseName
        ' The Contains test runs on the lowercased name, but Replace matches case exactly. A name
        ' that differs only in case still takes the branch but keeps the substring. Names that
        ' match neither marker just get the default prefix.
        If LCase(DatabaseName).Contains(StringTable.ReadPrefixedString(13771)) Then
            correo = StringTable.ReadPrefixedString(13778) & DatabaseName.Replace(StringTable.ReadPrefixedString(2037), "")
        ElseIf LCase(DatabaseName).Contains(StringTable.ReadPrefixedString(13795)) Then
            correo = StringTable.ReadPrefixedString(13806) & DatabaseName.Replace(StringTable.ReadPrefixedString(3095), "")
        Else
            correo = StringTable.ReadPrefixedString(9615) & correo
        End If

        Dim maxID_Rec As String = GetLicenseKey()
        Dim fallo As Boolean
        ' When the trimmed key has the stored length, procAzure is set and CompruebaAz is
        ' constructed, and the key is read again afterwards. obj is not used after its
        ' construction.
        If Trim(maxID_Rec).Length = PayloadReader.ReadInt32(8700) Then
            Utilidad.procAzure = RegistrationHelper.FileSuffix
            Dim obj As New Buscar_Actualizaciones.CompruebaAz(_connectionManager, Utilidad, "")
            maxID_Rec = GetLicenseKey()
        End If
        ' Caption is a form field. It is sent as one of the request values below.
        Caption = maxID_Rec & StringTable.ReadPrefixedString(13825)

        ' Reason is a form field, so when rbOtros is unchecked it keeps whatever it held before
        ' this call.
        If rbOtros.Checked Then
            Reason = txtOtros.Text
        End If

        Dim idLicencia As String = StringTable.ReadPrefixedString(13830) & RegistrationHelper.PendingMessage
        ' GetMaxRecordId returns its stored default when there is no row or the column is null, so
        ' this suffix is never empty.
        Dim idUsuario As String = StringTable.ReadPrefixedString(13847) & CStr(GetMaxRecordId())

        ' The slot indexes are read from PayloadReader in pairs, one for the name and one for the
        ' value of the same field.
        indice(PayloadReader.ReadInt32(8704)) = StringTable.ReadPrefixedString(13876)
        vector(PayloadReader.ReadInt32(8708)) = Disk
        indice(PayloadReader.ReadInt32(8712)) = StringTable.ReadPrefixedString(13887)
        vector(PayloadReader.ReadInt32(8716)) = Processor
        indice(PayloadReader.ReadInt32(8720)) = StringTable.ReadPrefixedString(13908)
        vector(PayloadReader.ReadInt32(8724)) = NombreEmp
        indice(PayloadReader.ReadInt32(8728)) = StringTable.ReadPrefixedString(13929)
        vector(PayloadReader.ReadInt32(8732)) = txtNombre.Text
        indice(PayloadReader.ReadInt32(8736)) = StringTable.ReadPrefixedString(13954)
        vector(PayloadReader.ReadInt32(8740)) = txtEmail.Text
        indice(PayloadReader.ReadInt32(8744)) = StringTable.ReadPrefixedString(13965)
        vector(PayloadReader.ReadInt32(8748)) = idLicencia & idUsuario
        indice(PayloadReader.ReadInt32(8752)) = StringTable.ReadPrefixedString(13982)
        vector(PayloadReader.ReadInt32(8756)) = localizacion & StringTable.ReadPrefixedString(13991) & Reason
        indice(PayloadReader.ReadInt32(8760)) = StringTable.ReadPrefixedString(13998)
        vector(PayloadReader.ReadInt32(8764)) = correo
        indice(PayloadReader.ReadInt32(8768)) = StringTable.ReadPrefixedString(14015)
        vector(PayloadReader.ReadInt32(8772)) = Caption
        indice(PayloadReader.ReadInt32(8776)) = StringTable.ReadPrefixedString(14020)
        ' GetStoredValue may return an empty string, and then this value ends with the separator.
        vector(PayloadReader.ReadInt32(8780)) = tipoLic & StringTable.ReadPrefixedString(9640) & GetStoredValue()
        indice(PayloadReader.ReadInt32(8784)) = StringTable.ReadPrefixedString(14037)
        ' The short date uses the current culture, so its format varies by machine. UrlEncode
        ' later escapes any separators it contains.
        vector(PayloadReader.ReadInt32(8788)) = DateTime.Now.ToShortDateString

        ' The Boolean result and Resultado are not examined afterwards. SaveRequestLog runs
        ' whatever the navigation does.
        fallo = SendRequestByUrl(
                    StringTable.ReadPrefixedString(14048),
                    indice,
                    vector,
                    Resultado)
        SaveRequestLog()
    End Sub

    Friend Function GetMaxRecordId() As Long
        ' maximo only takes the column's value when the null test, mapped to 1 for null and 0
        ' otherwise, equals the stored constant. Otherwise the stored default is returned.
        Dim maximo As Long = PayloadReader.ReadInt32(8792)
        Dim SQL As String = StringTable.ReadPrefixedString(14161)
        Dim condicion As String = ""

        Dim rs As DataTableReader = _connectionManager.ConsultaBD_DataTableReader(SQL & condicion)

        If rs.Read Then
            If If(IsDBNull(rs.Item(StringTable.ReadPrefixedString(14270))), 1, 0) = PayloadReader.ReadInt32(8796) Then
                maximo = CLng(rs.Item(StringTable.ReadPrefixedString(14270)))
            End If
        End If
        rs.Close()
        Return maximo
    End Function

    Friend Function GetStoredValue() As String
        Dim resul As String = ""
        ' Single quotes in Disk are doubled so they cannot end the SQL literal. FileSuffix is
        ' appended as it is. The result is a prefix plus the column value, or an empty string.
        Dim Sql As String = StringTable.ReadPrefixedString(14287) &
                Replace(Disk, "'", "''") & RegistrationHelper.FileSuffix & StringTable.ReadPrefixedString(522)
        Dim da As New OleDbDataAdapter(Sql, _dbConnection)
        Dim dt As New DataTable
        Dim n As Integer = da.Fill(dt)
        Dim rs As DataTableReader
        rs = dt.CreateDataReader()

        If rs.Read Then
            If If(IsDBNull(rs.Item(StringTable.ReadPrefixedString(14431))), 1, 0) = PayloadReader.ReadInt32(8800) Then
                resul = StringTable.ReadPrefixedString(14442) & rs.Item(StringTable.ReadPrefixedString(14431))
            End If
        End If
        rs.Close()

        Return resul
    End Function

    Private Function GetLicenseKey() As String
        Dim resul As String = ""
        Dim Sql As String = ""
        ' A null column becomes an empty string.
        Sql = StringTable.ReadPrefixedString(14457) & Replace(Disk, "'", "''") & RegistrationHelper.FileSuffix & StringTable.ReadPrefixedString(522)
        Dim da As New OleDbDataAdapter(Sql, _dbConnection)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim rs As DataTableReader
        rs = dt.CreateDataReader()

        If rs.Read Then
            resul = IIf(IsDBNull(rs.Item(StringTable.ReadPrefixedString(14431))), "", rs.Item(StringTable.ReadPrefixedString(14431)))
        End If
        rs.Close()

        ' When the first query's trimmed result has the stored length, the same column is read
        ' through a second query. Its result replaces the first, including with an empty string.
        If Trim(resul).Length = PayloadReader.ReadInt32(8804) Then
            Sql = StringTable.ReadPrefixedString(14603) & Replace(Disk, "'", "''") & RegistrationHelper.FileSuffix & StringTable.ReadPrefixedString(522)
            da = New OleDbDataAdapter(Sql, _dbConnection)
            dt = New DataTable
            Dim n As Integer = da.Fill(dt)
            rs = dt.CreateDataReader()

            If rs.Read Then
                resul = IIf(IsDBNull(rs.Item(StringTable.ReadPrefixedString(14431))), "", rs.Item(StringTable.ReadPrefixedString(14431)))
            End If
            rs.Close()
        End If

        Return resul
    End Function

    Private Function SendRequestByUrl(ByVal strMsj As String,
                         ByVal indice() As String,
                         ByVal vector() As String,
                         ByRef Avisos As String) As Boolean

        ' The query string is built only when indice is longer than a stored threshold. Otherwise
        ' the starting flag is returned with nothing sent.
        Dim valido As Boolean = PayloadReader.ReadInt32(8808) <> 0

        If indice.Length > PayloadReader.ReadInt32(8812) Then
            '======construyendo la cadena en formato URL codificada que se pasará al formulario
            Dim cadena As String = ""
            Dim direccion As String
            Dim vistaWeb As WebBrowser

            ' Each pair becomes name, separator, and URL-encoded value, with a joiner between
            ' pairs and none after the last. For example, three pairs give n1=v1&n2=v2&n3=v3
            ' shape. Names are not encoded.
            For i As Long = PayloadReader.ReadInt32(8820) To CLng(indice.Length) - PayloadReader.ReadInt32(8816) Step PayloadReader.ReadInt32(8828)
                cadena = cadena & indice(i) & StringTable.ReadPrefixedString(14749) & HttpUtility.UrlEncode(vector(i))
                If i < CLng(indice.Length) - PayloadReader.ReadInt32(8824) Then
                    cadena += StringTable.ReadPrefixedString(10151)
                End If
            Next i

            direccion = strMsj & cadena

            ' The WebBrowser is never added to the form. Navigate only starts loading, and the
            ' method returns without waiting for the page.
            vistaWeb = New WebBrowser
            vistaWeb.Navigate(direccion) 'Cargando el formulario
        End If

        Return valido
    End Function


    Private Sub OnWaitTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEspera.Tick
        ' The bar grows by a fixed step each tick. The finish test is an equality check, so the
        ' step must land exactly on the stored end value for the timer to stop and the labels to
        ' switch.
        pgEspera.Value += PayloadReader.ReadInt32(8832)
        If pgEspera.Value = PayloadReader.ReadInt32(8836) Then
            tmrEspera.Enabled = PayloadReader.ReadInt32(8840) <> 0
            pgEspera.Visible = PayloadReader.ReadInt32(8844) <> 0
            Label5.Visible = PayloadReader.ReadInt32(8848) <> 0
            lblFin.Visible = PayloadReader.ReadInt32(8852) <> 0
            lblinfo.Visible = PayloadReader.ReadInt32(8856) <> 0
        End If
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These are the same substring checks as in Enviar, but matched here with exact case. Each
        ' branch replaces one placeholder in lbladvertencia with a different text.
        If DatabaseName.Contains(StringTable.ReadPrefixedString(2037)) Then
            Frame4.Visible = PayloadReader.ReadInt32(8860) <> 0
            lbladvertencia.Text = lbladvertencia.Text.Replace(StringTable.ReadPrefixedString(14752), StringTable.ReadPrefixedString(14759))
        ElseIf DatabaseName.Contains(StringTable.ReadPrefixedString(3095)) Then
            lbladvertencia.Text = lbladvertencia.Text.Replace(StringTable.ReadPrefixedString(14752), StringTable.ReadPrefixedString(14798))
        Else
            lbladvertencia.Text = lbladvertencia.Text.Replace(StringTable.ReadPrefixedString(14752), StringTable.ReadPrefixedString(5663))
        End If

        ' This runs after the branches, so it overrides the Frame4 visibility set in the first
        ' branch.
        Frame4.Visible = PayloadReader.ReadInt32(8864) <> 0
    End Sub


End Class
End Namespace

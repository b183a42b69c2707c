' Event handlers for a request form. They keep label and panel backgrounds matched to the host,
' show a free-text box for the "other" reason, and drive an on-screen keyboard that types into
' whichever text box last had focus. SaveRequestLog marks the disk's unsent LlamadasSAT rows as
' read, then inserts a dated row into LLamadasSAT_Contestadas; both statements use the shared open
' connection. The clone-disk button saves through the connection manager, writes the typed disk ID
' to a file and then shows a warning.
Imports System.Data.OleDb
Imports AccessDatabase
Imports Utilidades

Namespace Inicio
Partial Public Class frmSolicitar
    Inherits System.Windows.Forms.Form


#Region "Combo Efectos"

    ''' <summary>
    ''' The panel copies frHijo's colour on every repaint, so it follows later changes to that
    ''' colour.
    ''' </summary>
    Private Sub PaintPanelBackground(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Me.Panel1.BackColor = Me.frHijo.BackColor
    End Sub

    Private Sub MakeControlTransparent(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint, Label4.Paint, Label3.Paint, Label2.Paint
        ' Sender is used late-bound as Object, so each listed label sets its own background on
        ' every paint.
        sender.BackColor = Color.Transparent

    End Sub
#End Region

#Region "FuncionesPrivadas"

    Private Sub SaveRequestLog()
        Dim Sent As String
        ' DNI is the disk value with quotes doubled plus the file suffix, so a Disk of AB'C is
        ' sent as AB''C followed by that suffix.
        Sent = "Update LlamadasSAT set Leido=-1 where ENVIADO ='NO' AND DNI = '" & Replace(Disk, "'", "''") & RegistrationHelper.FileSuffix & "'"
        ' When the lowercased connection string names either of these, the True literal replaces
        ' -1.
        If LCase(_dbConnection.ConnectionString).Contains("accessexpress") Or LCase(_dbConnection.ConnectionString).Contains("principiante") Then
            Sent = "Update LlamadasSAT set Leido=True where ENVIADO ='NO' AND DNI = '" & Replace(Disk, "'", "''") & RegistrationHelper.FileSuffix & "'"
        End If
        Dim comando = New OleDbCommand(Sent, _dbConnection)
        Dim n As Integer

        ' A result of zero means no pending rows matched. The insert below still runs.
        n = comando.ExecuteNonQuery()

        ' The six pieces are joined in order. The date comes from ToShortDateString, so it follows
        ' the current culture's format.
        Dim sqlC(5) As String
        sqlC(0) = "INSERT INTO LLamadasSAT_Contestadas([FECHA], [DNI])VALUES ('"
        sqlC(1) = Date.Now.ToShortDateString
        sqlC(2) = "', '"
        sqlC(3) = Replace(Disk, "'", "''")
        sqlC(4) = RegistrationHelper.FileSuffix
        sqlC(5) = "')"

        Sent = String.Concat(sqlC)
        comando = New OleDbCommand(Sent, _dbConnection)
        comando.ExecuteNonQuery()

    End Sub


#End Region

#Region "Botones"
    Private Sub OpenPasswordDialog(sender As Object, e As System.EventArgs) Handles ImagenTitulo.Click
        Dim pw As New frm_Pwd(Disk, Processor, Language)
        pw.ShowDialog()

    End Sub
#End Region


    Private Sub UpdateOtherFieldVisibility(sender As Object, e As EventArgs) Handles rbOtros.CheckedChanged, rbRenovacion.CheckedChanged, rbNuevaCompra.CheckedChanged, rbCambioFormateo.CheckedChanged
        If rbOtros.Checked Then
            txtOtros.Visible = True
        Else
            txtOtros.Visible = False
            ' Reason takes the Text of whichever radio button raised the event.
            Reason = sender.Text
        End If

    End Sub

    Private Sub HandleKeyboardClick(sender As System.Object, e As System.EventArgs) Handles ClearEntryButton.Click, bt_9.Click, bt_8.Click, DigitButton7.Click, bt_6.Click, bt_5.Click, DigitButton4.Click, DigitButton3.Click, DigitButton2.Click, DigitButton1.Click, DigitButton0.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button32.Click, Button31.Click, Button30.Click, Button36.Click, Button35.Click, Button34.Click, Button33.Click, Button29.Click, Button28.Click, Button27.Click, Button26.Click, Button25.Click, Button24.Click, Button23.Click, Button22.Click, Button21.Click, Button20.Click, Button19.Click, Button18.Click, Button17.Click, Button16.Click, Button15.Click, Button14.Click, Button13.Click, Button12.Click, Button11.Click, Button10.Click, Button2.Click
        EscribirTeclado(sender)
    End Sub

    ''' <summary>
    ''' Types into the text box that last had the focus: the digit keys show an image and no text,
    ''' so their digit is the one in their name (bt_0 … bt_9).
    ''' </summary>
    Private Sub EscribirTeclado(ByVal boton As Object)
        Dim tecla As Button = CType(boton, Button)
        ' Key presses are ignored until some text box has taken focus.
        If _lastFocusedTextBox Is Nothing Then Exit Sub
        ' The clear key is recognised by its Name, while the other keys are recognised by their
        ' Text.
        If tecla.Name = "bt_ce" Then
            _lastFocusedTextBox.Clear()
        ElseIf tecla.Text = "INTRO" Then
            ' The arguments move forward through tab stops, including nested controls, and wrap to
            ' the first control after the last one.
            SelectNextControl(_lastFocusedTextBox, True, True, True, True)
        ElseIf tecla.Text = "" Then
            _lastFocusedTextBox.AppendText(tecla.Name.Replace("bt_", ""))
        Else
            _lastFocusedTextBox.AppendText(Trim(tecla.Text))
        End If
    End Sub

    ''' <summary>
    ''' These fields are revealed here and are never hidden again in this code.
    ''' </summary>
    Private Sub UpdateCloneDiskVisibility(sender As Object, e As EventArgs) Handles Label1.Click
        Label8.Visible = True
        txtDiscoClonado.Visible = True
        btnDiscoClonado.Visible = True

    End Sub

    Private Sub ExportCloneDiskFile(sender As Object, e As EventArgs) Handles btnDiscoClonado.Click
        Dim codigo As Integer
        codigo = _connectionManager.GrabacionBD("Insert")
        ' File.Create overwrites any existing file. It throws if the documentos folder is missing
        ' under the startup path.
        Dim fs As IO.FileStream = IO.File.Create(Application.StartupPath & "\documentos\_IDDisco.txt")
        ' GetBytes never emits the preamble, so the file holds the UTF-8 text without a byte-order
        ' mark.
        Dim info As Byte() = New System.Text.UTF8Encoding(True).GetBytes(txtDiscoClonado.Text)
        fs.Write(info, 0, info.Length)
        fs.Close()

        Dim resultado As MsgBoxResult = MsgBox("ATENCIÓN:  SI CAMBIA DE PC NO PUEDE USAR EL MISMO DISCO CLONADO", vbInformation + vbOKOnly)
    End Sub
End Class
End Namespace

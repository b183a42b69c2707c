' Helpers for the registration form. TranslateSourceText maps known SQL fragments held in _appInfo
' to the table and column names of another schema. CheckRecentUpdate reads the parametros row and
' shows a reminder until a stored time plus a number of hours has passed. Click, paint and focus
' handlers open a PDF beside the executable, make listed controls transparent and highlight the
' four text boxes.
Imports System.Data.OleDb

Namespace Inicio
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

#Region "Ejecutar SQL"

    ''' <summary>
    ''' Matches the whole _appInfo text against fixed fragments and returns the mapped text. Text
    ''' with no match comes back unchanged, so any spacing or casing difference skips the rewrite.
    ''' Fragments ending in "=" or "(" expect the caller to append the value.
    ''' </summary>
    Friend Function TranslateSourceText() As String
        Dim pSQL As String = _appInfo
        Select Case pSQL
            ' Adding one turns the row count into the next number: with 4 rows in fact_tmp the
            ' query yields 5.
            Case "select count(*) as siguiente from fact_tmp "
                pSQL = "SELECT (count(*)+1) as siguiente FROM fact_tmp"

            Case "SELECT * FROM Productos WHERE id_Articulo="
                pSQL = "SELECT * FROM Productos WHERE model="

            Case "SELECT nombre FROM fact_tmp Where Cliente=0 or Cliente=1"
                pSQL = "SELECT nombre FROM Clientes Where Cliente=0 or Cliente=1"

            Case "SELECT * FROM Clientes Where id="
                pSQL = "SELECT * FROM Clientes Where id="

            Case "Select id,nombre,nombrecomercial from clientes"
                pSQL = "Select id,nombre,nombre from clientes"

            Case "Select numfactura,descripcion,idcliente,cliente,fecha from fact_tmp"
                pSQL = "Select numfactura,articulo,idcliente,cliente,fecha from historicoFacturas"

            Case "Select * From Productos Order By modelo Asc"
                pSQL = "Select * From Productos Order By model Asc"

            ' The rewritten column list has eight columns, so the values appended after "(" must
            ' supply eight values in this order.
            Case "Insert Into clientes(nombre,direccion,poblacion,telefono,email) values ("
                pSQL = "Insert Into clientes(nombre,direccion,poblacion,provincia,pais,telefono,email,cliente) values ("

            Case "Update clientes Set nombre="
                pSQL = "Update clientes Set nombre="


            ' Example: "SELECT * FROM Productos WHERE modelo=" becomes "SELECT * FROM Productos
            ' WHERE model=", and the caller then adds the value.
            Case "SELECT * FROM Productos WHERE modelo="
                pSQL = "SELECT * FROM Productos WHERE model="

            Case "SELECT nombre FROM Facturas_Ventas Where Cliente=0 or Cliente=1"
                pSQL = "SELECT nombre FROM Clientes Where Cliente=0 or Cliente=1"

            Case "UPDATE Productos SET modelo"
                pSQL = "UPDATE Productos SET model"

            Case "SELECT* from fact_tmp where numfactura="
                pSQL = "SELECT* from historicoFacturas where numfactura="

        End Select
        Return pSQL
    End Function

#End Region

#Region "EjecutarAviso Hora"

    ''' <summary>
    ''' Returns False when parametros has no row, or when the deadline has already passed.
    ''' </summary>
    Private Function CheckRecentUpdate() As Boolean
        CheckRecentUpdate = False
        Dim pSQL As String = "Select fechatimezone,segundos from parametros"
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(pSQL, _dbConnection)
        Dim dt As New DataTable
        Dim numreg As Integer = da.Fill(dt)

        Dim dtr As DataTableReader = dt.CreateDataReader()
        If dtr.Read Then
            ' New Date(Long) reads the value as ticks. A null becomes 0 ticks, which is year 1, so
            ' the deadline is long past and the reminder stays hidden.
            Dim xfecha As Long = IIf(IsDBNull(dtr("fechatimezone")), 0, dtr("fechatimezone"))
            Dim fcheqhorario As DateTime = New Date(xfecha)
            ' Although the column is named segundos, its value is added as hours. For example, 3
            ' added to a stored 10:00 gives a deadline of 13:00.
            Dim xAvisoHoras As Integer = IIf(IsDBNull(dtr("segundos")), 0, dtr("segundos"))
            ' The comparison uses local time, so at 12:00 against a 13:00 deadline the label is
            ' set and True is returned.
            If DateTime.Now < fcheqhorario.AddHours(xAvisoHoras) Then
                lblAvisoHora.Text = "Recuerde activar trazabilidad fiscal hasta " & fcheqhorario.AddHours(xAvisoHoras).ToShortDateString & " " & fcheqhorario.AddHours(xAvisoHoras).ToShortTimeString
                CheckRecentUpdate = True
            End If
        End If
        dtr.Close()
    End Function


#End Region

#Region "cmdAyuda"

    ''' <summary>
    ''' Process.Start opens the PDF with whatever application the system associates with .pdf files.
    ''' </summary>
    Private Sub OpenManualFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAyuda.Click
        If System.IO.File.Exists(Application.StartupPath + "\License_Keys.pdf") = True Then
            Dim ruta As Object = Process.Start(Application.StartupPath + "\License_Keys.pdf")
        Else
            MsgBox("No se encuentra el manual isntalado en el directorio " + Application.StartupPath + "\License_Keys.pdf", vbCritical, "VisualTools")
        End If
    End Sub

#End Region

#Region "Paint formularios"

    Private Sub HandleFormPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frConfirmacion.Paint

    End Sub


    ''' <summary>
    ''' Sender is accessed late-bound, so every control listed in Handles needs a BackColor
    ''' property; the value is reassigned on each repaint.
    ''' </summary>
    Private Sub SetControlTransparent(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label2.Paint, Label6.Paint, Label5.Paint, Label3.Paint, Label1.Paint, frInsertarRegistro.Paint
        sender.BackColor = Color.Transparent

    End Sub


#End Region

    Private Sub OnFormLoad()
    End Sub

#Region "GotFocus"

    ''' <summary>
    ''' Each of the four text boxes turns yellow and has its whole text selected when it gains
    ''' focus, so typing replaces the old content.
    ''' </summary>
    Private Sub HighlightTextBoxOnEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourthPart.GotFocus, ThirdPart.GotFocus, SecondPart.GotFocus, FirstPart.GotFocus
        With CType(sender, TextBox)
            .BackColor = Color.Yellow
            .SelectAll()
        End With
    End Sub

#End Region


End Class
End Namespace

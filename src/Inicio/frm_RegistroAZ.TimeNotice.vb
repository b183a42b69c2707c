' Works out an hour offset for the logged-in user and shows a notice with the shifted current
' time, and handles uppercase entry of a five-part code. RefreshTimeNotice reads the band code
' first from the user's general account row (IdCuenta = 0) through LeerSegunCuentas, then from the
' row for _machineId, which takes precedence when present. It maps that code to an hour offset,
' makes sure the general row exists, and stamps it with _disk, the general band code and the
' current tick count. The five TextChanged handlers chain focus from FirstPart through FifthPart
' to cmdRegistrar. ExtractSegment pulls one character out of a slash-separated string.
Imports System.Data.OleDb
Namespace Inicio
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

    '**************************************************
    '1.1.- CONEXION BASE DE DATOS 


    ''' <summary>
    ''' The time band stored on the user's general account (IdCuenta = 0), or n when there is none.
    ''' </summary>
    Private Function LeerSegunCuentas(ByVal n As Integer) As Integer
        Dim d1 As New OleDbCommand("select Franja_Horaria from Usuarios_Cuentas where IdUsuario = ? and IdCuenta = 0", _dbConnection)
        d1.Parameters.AddWithValue("@IdUsuario", _loginDomain)
        Dim valor As Object = d1.ExecuteScalar()
        ' ExecuteScalar gives Nothing when no row matches and DBNull when the column is empty, so
        ' both fall back to n; RefreshTimeNotice passes 98.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return n
        Return CInt(valor)
    End Function

    Private Sub RefreshTimeNotice()
        Dim SumarHora As Integer = LeerSegunCuentas(98)
        ' Franja keeps the general account's code (or 98) before the machine row can override
        ' SumarHora.
        Dim Franja As Integer = SumarHora
        Dim Sql As String = ""
        Sql = "select * from Usuarios_Cuentas where IdUsuario = ? and IdCuenta = ?;"
        Dim d1 As New System.Data.OleDb.OleDbCommand(Sql, _dbConnection)
        d1.Parameters.AddWithValue("@IdUsuario", _loginDomain)
        d1.Parameters.AddWithValue("@IdCuenta", _machineId)
        Dim da As New System.Data.OleDb.OleDbDataAdapter(d1)
        Dim dt As New DataTable()
        da.Fill(dt)


        Dim dRc As DataTableReader = dt.CreateDataReader
        ' Only the first matching row is read; with no machine row SumarHora stays at the general
        ' value, and a null band becomes 100.
        If dRc.Read Then
            SumarHora = IIf(IsDBNull(dRc.Item("Franja_Horaria")), 100, dRc.Item("Franja_Horaria"))
        End If
        dRc.Close()

        '-------------------------------------------------
        Select Case SumarHora
            Case 0
                SumarHora = -1
            Case 2
                SumarHora = 1
            Case 4
                SumarHora = 2
            Case 1, 3
            Case Else
                SumarHora = 0
        End Select
        '---------------------------------------------------
        Sql = "select * from Usuarios_Cuentas where IdUsuario = ? and IdCuenta = 0;"

        d1 = New System.Data.OleDb.OleDbCommand(Sql, _dbConnection)
        d1.Parameters.AddWithValue("@IdUsuario", _loginDomain)
        da = New System.Data.OleDb.OleDbDataAdapter(d1)
        dt = New DataTable()
        da.Fill(dt)


        dRc = dt.CreateDataReader
        ' The general row is inserted only when missing, so the following update always has a row
        ' to write to.
        If dRc.Read Then
        Else
            Sql = "insert into Usuarios_Cuentas (IdUsuario,IdCuenta) values (?,0)"
            d1 = New System.Data.OleDb.OleDbCommand(Sql, _dbConnection)
            d1.Parameters.AddWithValue("@IdUsuario", _loginDomain)
            Dim d As Integer = d1.ExecuteNonQuery()


        End If

        Sql = "Update Usuarios_Cuentas set Kz = ?, Franja_Horaria = ?, Vt = ? where IdUsuario = ? and IdCuenta = ?"

        d1 = New System.Data.OleDb.OleDbCommand(Sql, _dbConnection)
        d1.Parameters.AddWithValue("@Kz", _disk)
        ' The general account's own code, not the mapped offset, is written back, so it stays.
        d1.Parameters.AddWithValue("@Franja_Horaria", Franja)
        ' Vt holds the current time as a tick count stored as text.
        d1.Parameters.AddWithValue("@Vt", Date.Now.Ticks().ToString())
        d1.Parameters.AddWithValue("@IdUsuario", _loginDomain)
        d1.Parameters.AddWithValue("@IdCuenta", 0)
        d1.ExecuteNonQuery()
        lblAvisoHora.Text = "AVISO " & Date.Now.AddHours(SumarHora).ToShortDateString & "  " & Date.Now.AddHours(SumarHora).ToShortTimeString

        ' An offset of 0, which covers every unknown code, hides the notice.
        lblAvisoHora.Visible = Not (SumarHora = 0)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    '4.28.- SOLO LETRAS MAYUSCULAS
    Private Sub HandleFirstPartChanged(sender As Object, e As EventArgs) Handles FirstPart.TextChanged
        ' Assigning Text moves the caret to the start, so SelectionStart puts it back at the end
        ' for continued typing.
        FirstPart.Text = UCase(FirstPart.Text)
        FirstPart.SelectionStart = FirstPart.Text.Length
        'Si alcanza la longitud máxima establecida 
        'nos cambiamos al siguiente control
        If FirstPart.Text.Length = FirstPart.MaxLength Then
            SecondPart.Focus()
        End If
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub HandleSecondPartChanged(sender As Object, e As EventArgs) Handles SecondPart.TextChanged
        SecondPart.Text = UCase(SecondPart.Text)
        SecondPart.SelectionStart = SecondPart.Text.Length
        'Si alcanza la longitud máxima establecida 
        'nos cambiamos al siguiente control
        If SecondPart.Text.Length = SecondPart.MaxLength Then ThirdPart.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub HandleThirdPartChanged(sender As Object, e As EventArgs) Handles ThirdPart.TextChanged
        ThirdPart.Text = UCase(ThirdPart.Text)
        ThirdPart.SelectionStart = ThirdPart.Text.Length
        'Si alcanza la longitud máxima establecida 
        'nos cambiamos al siguiente control
        If ThirdPart.Text.Length = ThirdPart.MaxLength Then FourthPart.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub HandleFourthPartChanged(sender As Object, e As EventArgs) Handles FourthPart.TextChanged
        FourthPart.Text = UCase(FourthPart.Text)
        FourthPart.SelectionStart = FourthPart.Text.Length
        'Si alcanza la longitud máxima establecida 
        'nos cambiamos al siguiente control
        If FourthPart.Text.Length = FourthPart.MaxLength Then FifthPart.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub HandleFifthPartChanged(sender As Object, e As EventArgs) Handles FifthPart.TextChanged
        FifthPart.Text = UCase(FifthPart.Text)
        FifthPart.SelectionStart = FifthPart.Text.Length
        'Si alcanza la longitud máxima establecida 
        'nos cambiamos al siguiente control
        If FifthPart.Text.Length = FifthPart.MaxLength Then cmdRegistrar.Focus()
    End Sub
    '------------------------------------------------------------------------------------
    Private Function ExtractSegment(Cadena As String) As String

        ' "-1" is returned whenever extraction fails, including null input, no slash, or a second
        ' segment under two characters.
        Dim resultado As String = "-1"


        Try
            Dim CadenaProcesada As String = Cadena
            ' The split takes the text after the first slash: for "AB/XYZ" the part is "XYZ" and
            ' the result is "Y", its second character.
            Dim Partido As String = CadenaProcesada.Split("/"c)(1)
            resultado = Partido.Substring(1, 1)

        Catch ex As Exception

        End Try

        Return resultado
    End Function

    Private Sub OpenPasswordDialog(sender As Object, e As EventArgs) Handles ImagenTitulo.Click
        ' The password form receives the same disk, login and machine values used above, and
        ' ShowDialog blocks until it is closed.
        Dim f As New frm_Pwd(_disk, _loginDomain, _machineId)


        Dim a As DialogResult = f.ShowDialog
    End Sub
End Class
End Namespace

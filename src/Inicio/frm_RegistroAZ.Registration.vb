Imports Inicio
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_RegistroAZ
    Inherits System.Windows.Forms.Form

#Region "Métodos Graficos"
    Private Sub FirstPart_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FourthPart.LostFocus, ThirdPart.LostFocus, SecondPart.LostFocus, FirstPart.LostFocus
        ' Shared leave handler for the four key boxes; sender is late-bound, so each must be a
        ' control with ForeColor.
        sender.ForeColor = System.Drawing.Color.White
    End Sub
#End Region

#Region "Registro"
    Private Sub ValidateKeyFromBoxes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegistrar.Click
        Dim codigo As String
        ' Incremented on every press of Register, whether or not the key later validates.
        _accessLevel += 1
        ' Joining five boxes with dashes gives at least four characters, so all empty gives "----"
        ' and fails the length test below.
        codigo = FirstPart.Text & "-" & SecondPart.Text & "-" & ThirdPart.Text & "-" & FourthPart.Text & "-" & FifthPart.Text
        If codigo.Length > 5 Then
            codigo = Trim(codigo)
            ' Spaces are removed after joining, but dashes stay, so IsLicenseValid still splits
            ' the key into its blocks.
            codigo = codigo.Replace(" ", "")
            If IsLicenseValid(codigo) Then
                Dim Nuevo As String = ""
                If RegistrationHelper.IsInternetAvailable() Then
                Else
                End If
            End If
        End If
    End Sub

#End Region

    Private Function BuildActivationCode(Fecha As DateTime, max As Integer) As String
        Dim codigoTotal As String = ""
        ' The tick count in hex, a dash, then max, so max 5 gives the hex ticks followed by "-5".
        codigoTotal = Hex(Fecha.Ticks) & "-" & max

        Return codigoTotal
    End Function
    Private Function IsLicenseValid(clave As String) As Boolean
        Dim valido As Boolean = False
        Dim Fecha As DateTime
        ' Keys of ten characters or fewer are refused without parsing.
        If clave.Length > 10 Then
            Try
                Dim ArrayClave() As String
                Dim vc As String = clave
                ArrayClave = vc.Split("-")
                ' The first block is read as day, month, another pair, then year digits:
                ' "01122699" gives 1 December 2099.
                Dim Dia As Integer = ArrayClave(0).Substring(0, 2)
                Dim Min As Integer = ArrayClave(0).Substring(4, 2)
                Dim Mes As Integer = ArrayClave(0).Substring(2, 2)
                ' A first block of exactly six characters leaves no year digits, so the year is
                ' 20; a shorter block throws and is caught below.
                Dim Ano As Integer = "20" & ArrayClave(0).Substring(6)

                Fecha = New DateTime(Ano, Mes, Dia)

                'Si es posterior a dentro de un mes
                If Fecha > DateTime.Now.AddMonths(1) Then
                    valido = True
                Else
                    valido = False
                End If

            Catch ex As Exception
                ' Non-digit text, a missing block or an impossible date such as month 13 all land
                ' here and return False.
                valido = False
            End Try
        End If
        Return valido
    End Function
    Private Sub InsertRecord()
        Dim wEmpresas As String = "Insert into Empresas ([Nombre]) Values (?)"
        If LCase(_dbConnection.ConnectionString).Contains("provider") Or LCase(_dbConnection.ConnectionString).Contains("sqlclient") Then
            wEmpresas = "Insert into Empresas ([Nombre]) Values (?)"
        End If
        Dim sc1 As New OleDb.OleDbCommand(wEmpresas, _dbConnection)
        ' OleDb binds "?" by position, so the single value is the disk name plus the file suffix.
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        sc1.ExecuteNonQuery()
    End Sub
    Private Sub ExecuteInsertCount()
        ' The Puertas row gets the same disk-based value in LPT1 and a fixed Empresa of 1.
        Dim wPuertas As String = "Insert into Puertas ([LPT1], [Empresa]) Values (?, 1)"
        If LCase(_dbConnection.ConnectionString).Contains("provider") Or LCase(_dbConnection.ConnectionString).Contains("sqlclient") Then
            wPuertas = "Insert into Puertas ([LPT1], [Empresa]) Values (?, 1)"
        End If
        Dim sc1 As New OleDb.OleDbCommand(wPuertas, _dbConnection)
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        Dim i = sc1.ExecuteNonQuery
    End Sub

    Private Function ReverseBlocks(frase As String) As String
        Dim frasef As String = ""
        ' Takes six-character slices at positions 1, 14, 27 and so on, stopping once fewer than
        ' seven characters remain from the slice start.
        For i = 0 To Len(frase) - 7 Step 13
            Dim parte As String
            parte = Mid(frase, i + 1, 6)
            ' i steps by 13, so slices alternate: 0, 26 and so on are appended, while 13, 39 and
            ' so on are slipped in before the last character so far.
            If i Mod 2 = 0 Then 'par
                frasef &= parte
            Else
                Dim invp1 As String
                If frasef.Length = 0 Then
                    invp1 = frasef
                Else
                    invp1 = Mid(frasef, frasef.Length, 1)
                End If
                Dim c = Mid(frasef, 1, Len(frasef) - 1)
                frasef = c & parte & invp1
            End If
        Next

        frasef = Replace(frasef, "I", "1")
        Return frasef
    End Function

    Private Sub OpenTermsOfUse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCondiciones.Click
        ' Both terms forms open modally; the variant depends only on whether _appInfo contains
        ' ADMINISTRACION.
        If _appInfo.Contains("ADMINISTRACION") Then
            Dim f As New CondicionesUso.frmPrincipalTPV(_dbConnection, _disk, _loginDomain, _resizer, _machineId)
            f.ShowDialog()
        Else
            Dim f As New CondicionesUso.frmPrincipal(_dbConnection, _disk, _loginDomain, _resizer, _machineId)
            f.ShowDialog()
        End If
    End Sub

    Private Sub RequestAccess(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, cmdSolicitar.Click
        Dim f As New frmSolicitar(_connectionManager._conexion, _disk, _loginDomain, _resizer, _machineId, "")
        ' Only an OK from the request dialog closes this form with OK; any other result keeps
        ' registration open.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub HandleNoAction(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecuperacion.Click
    End Sub

    Private Function IsExpired(cCadenaImporte As String) As Boolean
        Dim bValido As Boolean = False
        Dim sAno As String = "20"

        ' Expects "day month yy" split by single spaces, so "15 3 27" gives 15 March 2027; fewer
        ' parts or non-digits throw to the caller, since nothing is caught here.
        Dim sFechaImporte As String() = cCadenaImporte.Split(New Char() {" "c})
        Dim sAno2 As Integer = CInt(sAno & sFechaImporte(2))

        Dim Fecha As New Date(sAno2, CInt(sFechaImporte(1)), CInt(sFechaImporte(0)))

        Dim Fecha2 As Date = DateTime.Now
        ' DateDiff counts month boundaries and ignores days: from January, a March date gives 2
        ' and returns True, while a February date gives 1 and returns False.
        If DateDiff(DateInterval.Month, Fecha2, Fecha) > 1 Then
            bValido = True
        End If

        Return bValido
    End Function

    Private Sub OpenWebsite(sender As Object, e As EventArgs)
        Dim sAyuda As String = "https://ayuda.example/licencia.html"
        System.Diagnostics.Process.Start(sAyuda)
    End Sub

    Private Sub DeleteRecords()
        ' Inserts one Roles row with Empresa 1 and disposes the command.
        Dim wRoles As String = "Insert into Roles ([Empresa]) " & "Values (1)"
        If LCase(_dbConnection.ConnectionString).Contains("provider") Or LCase(_dbConnection.ConnectionString).Contains("sqlclient") Then
            wRoles = "Insert into Roles ([Empresa]) " & "Values (1)"
        End If
        Dim sc1 As New OleDb.OleDbCommand(wRoles, _dbConnection)
        Dim i = sc1.ExecuteNonQuery
        sc1.Dispose()
    End Sub
    Private Sub SaveUserRecords(usuario As String, rol As String)

        ' Four inserts run in order on the same connection: Has_Rol, Usuarios, Roles, then Has_Rol
        ' with the role; if one throws, rows already inserted stay written.
        Dim wRoles As String = "Insert into Has_Rol ([Empresa]) Values (?)"
        If LCase(_dbConnection.ConnectionString).Contains("provider") Or LCase(_dbConnection.ConnectionString).Contains("sqlclient") Then
            wRoles = "Insert into Has_Rol ([Empresa]) Values (?)"
        End If
        Dim sc1 As New OleDb.OleDbCommand(wRoles, _dbConnection)
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        sc1.ExecuteNonQuery()

        wRoles = "Insert into Usuarios ([usuario], [Empresa]) Values (?, ?)"
        sc1 = New OleDb.OleDbCommand(wRoles, _dbConnection)
        ' The user is added before the disk value to match the column order, since OleDb fills
        ' placeholders by position.
        sc1.Parameters.AddWithValue("?", usuario)
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        Dim i = sc1.ExecuteNonQuery

        wRoles = "Insert into Roles ([Empresa]) Values (?)"
        If LCase(_dbConnection.ConnectionString).Contains("provider") Or LCase(_dbConnection.ConnectionString).Contains("sqlclient") Then
            wRoles = "Insert into Roles ([Empresa]) Values (?)"
        End If
        sc1 = New OleDb.OleDbCommand(wRoles, _dbConnection)
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        Dim i2 = sc1.ExecuteNonQuery

        wRoles = "Insert into Has_Rol ([Rol], [Empresa]) Values (?, ?)"
        sc1 = New OleDb.OleDbCommand(wRoles, _dbConnection)
        sc1.Parameters.AddWithValue("?", rol)
        sc1.Parameters.AddWithValue("?", _disk & RegistrationHelper.FileSuffix)
        Dim i3 = sc1.ExecuteNonQuery
    End Sub

End Class
End Namespace

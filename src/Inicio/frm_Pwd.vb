Imports AccessDatabase
Imports Utilidades

Namespace Inicio
''' <summary>
''' Password dialog of the registration and support screens: OK only for the password stored in
''' the initial database (datos, nombre 'Contraseña'); with none stored every entry is refused.
''' </summary>
Public Class frm_Pwd

    ''' <summary>
    ''' Opened in the constructor and closed only in FormClosed, so the one connection serves every
    ''' OK press while the dialog is open.
    ''' </summary>
    Private _acceso As ConexionBD

    Public Sub New(ByVal disco As String, ByVal procesador As String, ByVal idioma As String)
        InitializeComponent()
        _acceso = ConexionBD.AbrirConexion()
        ' The colour settings key joins the assembly name, a resource string and this form's name,
        ' so each form gets its own colour entry.
        Dim colores As New Colorear(_acceso._conexion, disco, procesador,
                System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & StringTable.GetString2(3441) & Me.Name)
        colores.ColorearFormulario(Me)
        ' Translation runs only when the language passed in differs from the resource string it is
        ' compared with; otherwise controls keep their designer text.
        If Not idioma = StringTable.GetString2(3444) Then
            Dim traductor As New Idiomas
            traductor.TraducirFormulario(_acceso._conexion, Me)
        End If
    End Sub

    Private Function ContraseñaGuardada() As String
        Dim guardada As String = ""
        ' Only the first matching row is read; no row or a null valor leaves the empty string,
        ' which cmdAceptar_Click treats as no password.
        Dim rs As DataTableReader = _acceso.ConsultaBD_DataTableReader("SELECT valor FROM datos WHERE nombre = 'Contraseña'")
        If rs.Read Then
            If Not IsDBNull(rs("valor")) Then guardada = CStr(rs("valor"))
        End If
        rs.Close()
        Return guardada
    End Function

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim guardada As String = ContraseñaGuardada()
        If guardada <> "" AndAlso txtContraseña.Text = guardada Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        Else
            ' The dialog stays open with no DialogResult set, and the cleared, refocused box lets
            ' the user retry.
            MsgBox("Contraseña incorrecta", MsgBoxStyle.Exclamation, Text)
            txtContraseña.Clear()
            txtContraseña.Focus()
        End If
    End Sub

    Private Sub frm_Pwd_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _acceso._conexion.Close()
    End Sub

End Class
End Namespace

' A modal dialog whose OK and Cancel buttons only set its result; construction stores the disk,
' process and language values, then builds the controls, colors them and translates them through
' the shared database connection.
Namespace Inicio
Public Class frmDiseñoNuevo

    Private _disco As String
    Private _proc As String
    Private _idioma As String
    Private _color As Utilidades.Colorear
    Private _traductor As Utilidades.Idiomas

    Public Sub New(ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)

        _disco = disco
        _proc = proc
        _idioma = idiomaTrad
        ' Must run after the fields are set, because the coloring and translation steps read them.
        lanzarPrincipal()

    End Sub

    Public Sub lanzarPrincipal()

        InitializeComponent()

        ' The form key is the assembly name, a dot, then this form's full type name.
        _color = New Utilidades.Colorear(AccessDatabase.DatabaseHelper.Connection, _disco, _proc, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)
        _color.ColorearFormulario(Me)

        TraducirFormulario()

    End Sub

    Private Sub TraducirFormulario()

        ' Spanish or a blank language keeps the designer text, and _traductor stays Nothing.
        If _idioma <> "ES-ES" And _idioma <> "" Then

            _traductor = New Utilidades.Idiomas

            _traductor.TraducirFormulario(AccessDatabase.DatabaseHelper.Connection, Me)

        End If

    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click

        DialogResult = DialogResult.OK

    End Sub

    Private Sub cmdcancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click

        DialogResult = DialogResult.Cancel

    End Sub

    Private Sub frmDiseñoNuevo_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' _color was created in the constructor before Load fires, so it is set here.
        Me.BackColor = _color.ObtenerColor_Barras

    End Sub

End Class
End Namespace

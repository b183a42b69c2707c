' Rescales the main form, drives its header buttons and runs its language picker. Drag-resizing is
' bracketed by ResizeBegin and ResizeEnd, which share _formWidth and _formHeight as the size to
' scale from, and maximizing goes through the Resize handler with the same steps. The header
' buttons call _resizer.ReducirResolucion, cycle the colour scheme, open the language list and
' show the about dialog, and leaving each button hides its hover label. The language list is
' filled from the database with the suffix stripped, expanded by a click and collapsed again by a
' one-shot timer tick or after a choice.
Imports Utilidades.Fechas
Imports Utilidades.Nombres
Imports Utilidades.AccesoFicheros
Imports Utilidades.CadenasTextos
Imports Utilidades.ConexionBD
Imports Utilidades
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_Principal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Records the size before the user drags, so ResizeEnd has a baseline to scale from.
    ''' </summary>
    Private Sub RememberSize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.ResizeBegin
        _formWidth = Me.Width
        _formHeight = Me.Height
    End Sub

    ''' <summary>
    ''' Runs once per completed drag, using the size saved in RememberSize as the old dimensions.
    ''' </summary>
    Private Sub ScaleOnResize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.ResizeEnd

        Dim Factor1, Factor2 As Double

        Factor1 = Me.Width
        Factor2 = Me.Height

        ' Restores the pre-drag size so that CambiarTamaño starts from the old dimensions; Factor1
        ' and Factor2 carry the size the user dragged to.
        Me.Width = CInt(_formWidth)
        Me.Height = CInt(_formHeight)

        _resizer.CambiarTamaño(Me, _formWidth, _formHeight, Factor1, Factor2, True)

        ' Saves the size left by CambiarTamaño as the baseline for the next drag or maximize.
        _formWidth = Me.Width
        _formHeight = Me.Height

    End Sub

    ''' <summary>
    ''' WinForms raises ResizeBegin and ResizeEnd for drag-resizing but not for maximizing, so this
    ''' handler repeats the same steps in that case.
    ''' </summary>
    Private Sub ScaleWhenMaximized(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ' Every other Resize, including the size changes made inside these handlers while not
        ' maximized, is ignored here.
        If (Me.WindowState = FormWindowState.Maximized) Then

            Dim Factor1, Factor2 As Double
            Factor1 = Me.Width
            Factor2 = Me.Height
            Me.Width = CInt(_formWidth)
            Me.Height = CInt(_formHeight)
            _resizer.CambiarTamaño(Me, _formWidth, _formHeight, Factor1, Factor2, True)

            _formWidth = Me.Width
            _formHeight = Me.Height

        End If

    End Sub

    Private Sub OnZoom1Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr_Zoom1.Click
        _resizer.ReducirResolucion(Me)
    End Sub

    Private Sub OnZoom1MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom1.MouseMove
    End Sub

    ''' <summary>
    ''' Each MouseLeave handler hides the label of its own button; only the fr_Zoom4 MouseMove shows
    ''' one.
    ''' </summary>
    Private Sub OnZoom1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    Private Sub OnZoom2MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom2.MouseMove
    End Sub

    Private Sub OnZoom2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub OnZoom3MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom3.MouseMove
    End Sub

    Private Sub OnZoom3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub OnZoom4MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub OnZoom4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub OnFlagMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bandera.MouseMove
    End Sub

    Private Sub OnFlagMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    ''' <summary>
    ''' Advances the colour index first so that ColorearME paints with the next scheme.
    ''' </summary>
    Private Sub OnZoom2Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fr_Zoom2.Click
        _colorizer.AumentarIndicecol()
        ColorearME()
    End Sub

    ''' <summary>
    ''' Public so that other code can reapply the current colour scheme.
    ''' </summary>
    Public Sub ColorearME()
        Call _colorizer.ColorearFormulario(Me)
        ' Runs after ColorearFormulario so the form background takes the header colour just
        ' applied.
        Me.BackColor = fr_cabecera.BackColor
    End Sub

    ''' <summary>
    ''' Passes the connection, backup settings, resizer and connection info to the about form.
    ''' </summary>
    Private Sub ShowAboutDialog(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fr_Zoom4.Click
        Dim F As New AcercaDe.frm_Principal(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, _resizer, _connectionInfo)
        F.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        F.Dispose()
    End Sub


    ''' <summary>
    ''' Expands Frame4 down to the bottom of lbIdiomas and starts tmrIdiomas, which collapses it on
    ''' its first tick.
    ''' </summary>
    Private Sub OnZoom3Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fr_Zoom3.Click
        tmrIdiomas.Enabled = True
        Frame4.Height = lbIdiomas.Top + lbIdiomas.Height
    End Sub


    ''' <summary>
    ''' Asks for confirmation; whatever the answer, Frame4 is collapsed at the end.
    ''' </summary>
    Private Sub ApplyLanguageSelection(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbIdiomas.SelectedIndexChanged
        Dim mMsg As String = ConstDeseaCambiarLanguage & lbIdiomas.SelectedItem.ToString & "?"
        Dim mRes As MsgBoxResult = MsgBox(mMsg, MsgBoxStyle.YesNo, ConstConfirmarAccion)
        If mRes = MsgBoxResult.Yes Then
            ' The install entry does not switch language through cambiar_idioma; it clears the web
            ' offer, header and footer settings of config row 1 instead.
            If lbIdiomas.SelectedItem.ToString = ConstIdiomaInstall Then

                Dim mTextoWeb = ""
                ' Two updates, one for the base columns and one for the EN columns, each setting
                ' its web text from mTextoWeb.
                _database.Update_BD_Local(ConstCfgUpdWEB1, "update config set incluirCabeceraWeb = 0,textoWebAdicional = '',incluirPieWeb = 0,ofertaWeb ='',caducidadOfertaWeb ='',duracionOfertaWeb = 0,texto_Web = '" & mTextoWeb & "' where Id_Config = 1", "", False, "", False, "", "", "", 0)
                _database.Update_BD_Local(ConstCfgUpdWEB2, "update config set incluirCabeceraWebEN = 0,textoWebAdicionalEN = '',incluirPieWebEN = 0,ofertaWebEN ='',caducidadOfertaWebEN ='',duracionOfertaWebEN = 0,textoWebEN = '" & mTextoWeb & "' where Id_Config = 1", "", False, "", False, "", "", "", 0)
            Else
                ' Appends ConstVarLetraENIdiomas again, undoing the stripping done in
                ' LoadLanguages.
                cambiar_idioma(CStr(lbIdiomas.SelectedItem & ConstVarLetraENIdiomas))
            End If
        Else
            'Si se retrata, no toca nada
        End If

        ' Same collapsed height as the timer uses; with lbIdiomas.Top at 30, Frame4 becomes 12
        ' high and the list is hidden.
        Frame4.Height = lbIdiomas.Top - 18
    End Sub


    Private Sub LoadLanguages()
        Dim objconex As New ConexionBD(DatabaseHelper.Connection)
        Dim MTablaDatatableReader1 As DataTableReader = objconex.ConsultaBD_DataTableReader(mConsSelectTodosIdiomas)
        lbIdiomas.Items.Clear()
        ' The install entry is always first, ahead of the database rows.
        lbIdiomas.Items.Add(ConstIdiomaInstall)

        While MTablaDatatableReader1.Read()
            ' Each stored name has ConstVarLetraENIdiomas removed, so a row holding a name
            ' followed by that suffix is listed as the bare name.
            lbIdiomas.Items.Add(Replace(CStr(MTablaDatatableReader1.Item("idioma")), ConstVarLetraENIdiomas, ""))
        End While
    End Sub

    ''' <summary>
    ''' Disables itself on the first tick, so each OnZoom3Click gives one delayed collapse.
    ''' </summary>
    Private Sub CollapseLanguageList(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 18
    End Sub


End Class
End Namespace

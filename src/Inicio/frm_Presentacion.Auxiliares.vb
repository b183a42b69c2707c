Imports System.Data.OleDb

Namespace Inicio
Partial Public Class frm_Presentacion
    Inherits System.Windows.Forms.Form

    ' Options row of a first run: the table's columns without any of its rows.
    Private Const SqlOpcionesVacia As String = "SELECT * FROM Opciones WHERE 1 = 0"

    ' The flags shown are those stored for this computer's country.
    Private ReadOnly MiIDPais As Integer = System.Globalization.RegionInfo.CurrentRegion.GeoId

    ' The insert command names its parameters after the columns.
    Private ReadOnly Property FunUsarNombresColumnas As Boolean
        Get
            Return True
        End Get
    End Property

    ' A first run has no stock counted yet, so sales are not stopped by it.
    Private Function FunPermitirStocksNegativos() As Boolean
        Return True
    End Function

    Private Function FunVerRelojCaja() As Boolean
        Return True
    End Function

    ' Name of the textile till's row in Opciones.
    Private Function FunCajaTextil() As String
        Return "Caja_Textil"
    End Function

    Private Sub CargarMarquesina()
        _marqueeImageA = pic1
        _marqueeImageB = pic2
        _marqueeImageA.Location = New Point(0, 0)
        _marqueeImageB.Location = New Point(-_marqueeImageB.Width, 0)
        tmrMovMarquesina.Start()
    End Sub

    Private Sub Bandera_Click(ByVal sender As Object, ByVal e As Object)
        Dim boton As PanelTactil.ObjetoPanel = CType(e, PanelTactil.ObjetoPanel)
        _selectedSite = CType(boton.Valor, DownloadSite)
        txt_Pais.Text = _selectedSite.Pais
        lblPais.Text = _selectedSite.Pais
        picBanderaSel.Image = boton.ImagenPictureBox
    End Sub

    ' The program's language is the one stored for its users, which Idiomas translates into.
    Private Sub IniciarIdiomaPrograma(ByVal idioma As String)
        Utilidades.CadenasTextos.cambiar_idioma(idioma)
    End Sub

End Class
End Namespace

' Works out which program type this installation runs as and records it for the company once. The
' type comes from the startup settings and is turned into display text taken from the form's own
' controls. That text is written to the Empresa table only while the stored value is still empty.
' The form's resize events are also hooked here.
Imports Utilidades.PermisosUsuario
Imports Utilidades.Metodos_ComandoSQL
Imports System.Data.SqlClient
Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Public Sub CargarDatosTipoPrograma()


        ' UCase makes the match case-insensitive, so a setting of "canina" still selects the
        ' CANINA branch.
        Dim id As String = UCase(RecuperarValorIniciar("Tipo_Programa"))
        ' Starts empty, so any id without its own control text, or with no Case at all, leaves
        ' tipo as an empty string.
        Dim tipo As String = ""
        Dim lector As Data.DataTableReader

        Select Case id
            Case "CANINA"
                tipo = ct_TpvCanina.Text
            Case "TELEFONIA"
                tipo = ""
            Case "INFORMATICA"
                tipo = ""
            Case "PELUQUERIA"
                tipo = ct_tpvPeluqueria.Text
            Case "JOYERIA"
                tipo = ct_tpvJoyerias.Text
            Case "SUMINISTROAUTOMOCION"
                tipo = ""
            Case "TEXTILHOGAR"
                tipo = ""
            Case "DROGUERIA"
                tipo = ct_Drogueria.Text
            Case "MODAMUJER"
                tipo = ""
            Case "MODAHOMBRE"
                tipo = ""
            Case "TINTORERIA"
                tipo = ""
            Case "LIBRERIA"
                tipo = ""
            Case "JUGUETERIA"
                tipo = ""
            Case "PERFUMERIA"
                tipo = ct_TpvPerfumeria.Text
            Case "BELLEZA"
                tipo = ""
            Case "ZAPATERIA"
                tipo = ct_tpvZapateria.Text
            Case "CASADECAMPO"
                tipo = ""
            Case "CCPETROLEO"
                tipo = ""
            Case "LAVANDERIA"
                tipo = ""
            Case "TEXTIL"
                tipo = ct_tpvTallaColor.Text
            ' TPVAUTONOMO, TPVPASTELERIA and TPVQUIOSCO all reuse the text of ct_TpvPasteleria.
            Case "TPVAUTONOMO"
                tipo = ct_TpvPasteleria.Text
            Case "TPVCARNICERIA"
                tipo = ""
            Case "TPVCOMESTIBLES"
                tipo = ""
            Case "TPVCONGELADOS"
                tipo = ""
            Case "TPVCOSMETICA"
                tipo = ""
            Case "ELRIDEXGEST10"
                tipo = ""
            Case "TPVFRUTERIA"
                tipo = ""
            Case "TPVFRUTOSSECOS"
                tipo = ""
            Case "FRUTAS"
                tipo = ""
            Case "TPVPESCADERIA"
                tipo = ""
            Case "TPVPANADERIA"
                tipo = ct_tpvPanaderia.Text
            Case "TPVAVICOLA"
                tipo = ""
            Case "TPVPASTELERIA"
                tipo = ct_TpvPasteleria.Text
            Case "TPVQUIOSCO"
                tipo = ct_TpvPasteleria.Text
            Case "TPVSUPERMERCADO"
                tipo = ct_tpvSupermercados.Text
            Case "TPVCLINICA"
                tipo = ct_tpvClinicas.Text
            Case "TPVESTETICA"
                tipo = ct_tpvEstetica.Text
            ' Unknown ids fall through here and keep tipo empty.
            Case Else
        End Select

        ' Only the first row returned is examined.
        lector = _dbConnection.ConsultaBD_DataTableReader("select * from Empresa")
        If lector.Read Then
            ' An existing Tipo_Programa is never overwritten. When tipo is empty the column stays
            ' empty, so the next call tries again.
            If lector.Item("Tipo_Programa").ToString.Length = 0 Then
                ' Single quotes are doubled to keep the text valid inside the SQL literal, so a'b
                ' is stored through the literal 'a''b'.
                _dbConnection.Update_BD_Local("Empresa", "Tipo_Programa='" & tipo.Replace("'", "''") & "'", "", CTactivado, "", CTnoactivado)
            End If
        End If

    End Sub

    ''' <summary>
    ''' These three handlers are attached to the form's resize events but have empty bodies, so
    ''' resizing runs only the default form behaviour.
    ''' </summary>
    Private Sub HandleResizeBegin(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub HandleResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub HandleResize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

    End Sub

End Class
End Namespace

' Saves the company presentation settings to the local database and drives the presentation form's
' focus colours, label painting, tax box and download-site controls. SaveToLocalDatabase empties
' the presentation table and then inserts one string per setting, drawing values from ObjGlobal,
' this form's controls and controls on other forms. InsertSiteRecord instead adds a single row
' through an OleDb data adapter over the same table. The download-site handlers keep
' lblSitioDescarga in step with either the combo or the free-text box, and that label's text is
' what SaveToLocalDatabase stores.
Imports Caja.CobrosFacturas
Namespace Inicio
Partial Public Class frm_Presentacion
    Inherits System.Windows.Forms.Form

#Region "GUARDAR REGISTRO CONFIGURACION"

    ''' <summary>
    ''' Pairs a country with a tax value; both are set only in the constructor and exposed
    ''' read-only.
    ''' </summary>
    Private Class DownloadSite
        Private _Impuesto As String
        Private _Pais As String
        Public Sub New(ByVal Pais As String, ByVal Impuesto As String)
            _Pais = Pais
            _Impuesto = Impuesto
        End Sub

        Public ReadOnly Property Pais As String
            Get
                Return _Pais
            End Get
        End Property

        Public ReadOnly Property Impuesto As String
            Get
                Return _Impuesto
            End Get
        End Property


    End Class

    ''' <summary>
    ''' Each setting gets its own Insert_BD_Local call with cadena built as field constant, value,
    ''' then Comillas(). The delete comes first so that saving again replaces the stored settings
    ''' instead of adding a second set.
    ''' </summary>
    Private Sub SaveToLocalDatabase()

        Dim Conxion As New Utilidades.ConexionBD(_connection)
        Conxion.Delete_BD_Local(DB_TABLE_PRESENTACION, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "") 'borro todos para dejarla vacia
        ' Only this first insert carries two field-value pairs, company id and name, joined in one
        ' string; every later insert carries one.
        Dim cadena As String = DB_PRESENTACION_ID_EMPRESA & CStr(ObjGlobal.IdEmpresa) & Comillas()
        Dim Nombre As String = Comillas_campos_string_bd(txt_Nombre.Text) 'Quitar caracteres que dan error: Comilla
        cadena = cadena & DB_PRESENTACION_NOMBRE_EMPRESA & Nombre & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        ' Settings from ObjGlobal go through CStr alone; only free text (name, country, site
        ' label, folder paths) passes through Comillas_campos_string_bd.
        cadena = DB_PRESENTACION_IMPUESTO_UNICO & CStr(ObjGlobal.Impuesto_Unico) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_DESCUENTO_PRODUCTOS & CStr(ObjGlobal.Descuento_Productos) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_TIPO_IVA & CStr(ObjGlobal.Impuesto) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_IMPUESTO_TPVS & CStr(ObjGlobal.Aplicar_Impuestos_TPV) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_MONEDA & CStr(ObjGlobal.Moneda) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_CADUCIDAD_COBROS_WEB & CStr(ObjGlobal.Cobros_Web_Mover_Caducidad) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_RETARDO_COBROS_WEB & CStr(ObjGlobal.Cobros_Web_Retardo) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        ' The value saved under the company phone field is the secondary phone from ObjGlobal.
        cadena = DB_PRESENTACION_TELEFONO_EMPRESA & CStr(ObjGlobal.Telefono_Empresa_Secundario) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_PAIS & Comillas_campos_string_bd(txt_Pais.Text) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        ' The label is saved rather than the combo or text box, so whichever of the sync handlers
        ' last wrote the label decides the stored site.
        cadena = DB_PRESENTACION_SECTOR_DESCARGA & Comillas_campos_string_bd(lblSitioDescarga.Text) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_CLINICAS & CStr(ObjGlobal.Presentacion_Clinicas) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_USAR_VARIOS_TPVS & CStr(ObjGlobal.Varios_Tpvs) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_USAR_TALLAS_COLORES & CStr(ObjGlobal.Tallas_Colores) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_PISTAS_DIGITALES & CStr(ObjGlobal.Pistas_Digitales) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_COBROS_WEB & CStr(ObjGlobal.Cobros_Web) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        ' These paths are read from other forms' text boxes, so those forms must hold current
        ' values when this runs.
        cadena = DB_PRESENTACION_CARPETA_IMAGENES & Comillas_campos_string_bd(frm_PrincipalImagen.txtCarpeta.Text) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_CARPETA_CV_TRABAJOS & Comillas_campos_string_bd(frm_PrincipalTrabajos.txtCarpeta.Text) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        cadena = DB_PRESENTACION_RESOLVER_ALBARANES & CStr(ObjGlobal.Resolver_Albaranes) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

        ' Stores the selected index, not its text; with nothing selected the stored value is -1.
        cadena = DB_PRESENTACION_FACTURADOR_POR_DEFECTO & CStr(frm_Configuracion_Facturar.cbFacturarDefecto.SelectedIndex) & Comillas()
        Conxion.Insert_BD_Local(DB_TABLE_PRESENTACION, cadena, DB_TABLE_PRESENTACION, PresentacionActiva.Activa, "")

    End Sub

    ''' <summary>
    ''' Fill loads the table only so that NewRow has the right columns; because only the new row is
    ''' added, Update sends a single INSERT. GetInsertCommand(True) names parameters after the
    ''' columns.
    ''' </summary>
    Private Sub InsertSiteRecord()
        Dim dataAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM " & DB_TABLE_PRESENTACION, _connection)
        Dim cb As New OleDb.OleDbCommandBuilder(dataAdapter)
        dataAdapter.InsertCommand = cb.GetInsertCommand(True)

        Dim tablaDatos As New DataTable
        dataAdapter.Fill(tablaDatos)

        Dim Row As DataRow = tablaDatos.NewRow

        ' The company id is written only when _selectedSite is set; otherwise that column keeps
        ' the new row's default.
        If _selectedSite Is Nothing Then

        Else
            Row(CAMPOS_BD(DB_PRESENTACION_ID_EMPRESA)) = ObjGlobal.IdEmpresa
        End If

        Row(CAMPOS_BD(DB_PRESENTACION_PAIS)) = txt_Pais.Text
        Row(CAMPOS_BD(DB_PRESENTACION_MONEDA)) = cbMoneda.Text
        ' A chosen "Introducido" means a typed value: with the combo on "Introducido" and
        ' txtImpuesto holding "21", "21" is stored; any other choice stores the combo text itself.
        ' IIf evaluates both branches before picking one.
        Row(CAMPOS_BD(DB_PRESENTACION_IMPUESTO_UNICO)) = IIf(cbImpuesto.Text = "Introducido" And cbImpuesto.Text <> "", txtImpuesto.Text, cbImpuesto.Text)

        tablaDatos.Rows.Add(Row)
        dataAdapter.Update(tablaDatos)


    End Sub
#End Region

    ''' <summary>
    ''' sender is typed as Object, so BackColor is set late-bound; one handler serves all six
    ''' inputs.
    ''' </summary>
    Private Sub SetFocusColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nombre.GotFocus, txt_Email.GotFocus, txtImpuesto.GotFocus, cbImpuesto.GotFocus, cbMoneda.GotFocus, txt_Pais.GotFocus
        sender.BackColor = _colorizer.ObtenerColor_Foco
    End Sub

    Private Sub SetTextBoxColor(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nombre.LostFocus, txt_Email.LostFocus, txtImpuesto.LostFocus, cbImpuesto.LostFocus, cbMoneda.LostFocus, txt_Pais.LostFocus
        sender.BackColor = _colorizer.ObtenercolorTextBox
    End Sub

    ''' <summary>
    ''' Hiding the box first means any choice other than "Introducido" leaves it hidden.
    ''' </summary>
    Private Sub UpdateTaxVisibility(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbImpuesto.SelectedIndexChanged
        txtImpuesto.Visible = False
        If cbImpuesto.Text = "Introducido" And cbImpuesto.Text <> "" Then
            txtImpuesto.Visible = True
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub HandlePaintEmpty(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
    End Sub

    ''' <summary>
    ''' Runs on every paint of these labels, resetting them to a transparent background with black
    ''' text.
    ''' </summary>
    Private Sub ApplyLabelColors(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint, Label7.Paint, Label6.Paint, Label5.Paint, Label4.Paint, Label3.Paint, Label2.Paint
        sender.Backcolor = Color.Transparent
        sender.Forecolor = Color.Black
    End Sub

    Private Sub SyncDownloadSiteLabel(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSitioDescarga.SelectedIndexChanged
        ' A listed site unchecks the "other site" option, so the combo choice stays and clearing
        ' the free text below leaves the label alone.
        If Trim(cbSitioDescarga.Text).Length > 3 Then
            ' Only trimmed text longer than 3 characters counts as a listed site; for example
            ' "abc" leaves the other-site option as it was, yet the label below still takes the
            ' combo text.
            optOtrasDescargas.Checked = False
            txtOtrasDescargas.Text = ""
            txtOtrasDescargas.Visible = True
        End If
        lblSitioDescarga.Text = cbSitioDescarga.Text
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to -1 raises SelectedIndexChanged, so SyncDownloadSiteLabel runs with
    ''' empty combo text. Its length test fails, the option stays checked, and the label is blanked
    ''' until text is typed.
    ''' </summary>
    Private Sub HandleOtherSiteChecked(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOtrasDescargas.CheckedChanged
        If optOtrasDescargas.Checked = True Then
            cbSitioDescarga.SelectedIndex = -1
            txtOtrasDescargas.Visible = True
            txtOtrasDescargas.Focus()
        End If
    End Sub

    ''' <summary>
    ''' While the other-site option is checked, each keystroke copies the typed text into the label,
    ''' so the label always shows the current free-text site.
    ''' </summary>
    Private Sub SyncOtherSiteLabel(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtrasDescargas.TextChanged
        If optOtrasDescargas.Checked = True Then
            lblSitioDescarga.Text = txtOtrasDescargas.Text
        End If
    End Sub

    Private Sub txt_Pais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Pais.SelectedIndexChanged

    End Sub

End Class
End Namespace

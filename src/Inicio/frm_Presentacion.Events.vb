' Runs the first-run setup form. On load it fills the language list, calls CargarMarquesina, and
' builds the flag buttons and the txt_Pais list from the OleDb connection in _connection. Continue
' can translate the form, then swaps the language frame for the setup frame. The start button
' checks the name and country, then runs CrearOpciones, InsertSiteRecord and SaveToLocalDatabase
' in that order and closes with OK. A timer scrolls two pictures across the marquee frame and
' reuses whichever one leaves on the right.
Imports System.Data.OleDb
Imports System.IO

Namespace Inicio
Partial Public Class frm_Presentacion
    Inherits System.Windows.Forms.Form

#Region " Variables Locales "

#End Region

#Region " Load "
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLanguages()

        CargarMarquesina()

        lblTipoPrograma.Text = IxdeViaMasterControlador.MiSerialMaster
        ' Setting SelectedIndex to 0 needs each combo to already hold at least one item, or it
        ' throws ArgumentOutOfRangeException. LoadFlags later clears txt_Pais and binds it again.
        cbMoneda.SelectedIndex = 0
        txt_Pais.SelectedIndex = 0
        cbImpuesto.SelectedIndex = 0
        txt_Pais.Text = ""
        lblSitioDescarga.Text = ""
        lblPais.Text = ""

        LoadFlags()

        txt_Nombre.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        txt_Email.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)

    End Sub
#End Region

#Region " Funciones para Rellenar Datos "

    Private Sub LoadFlags()
        ' _loadingFlags stays True while the flag buttons and the txt_Pais binding are rebuilt, so
        ' other code can tell these changes come from loading.
        _loadingFlags = True
        Dim miListaBanderas As New Generic.List(Of Object)
        ' Configuration rows for the current MiIDPais whose Codigo starts with PNG become size-20
        ' buttons, listed before the language buttons.
        Dim Sql As String =
            IxdeViaMasterControlador.SelectSQL("iocConfSistema.Codigo, iocConfSistema.Valor",
                                               "iocConfSistema",
                                               "iocConfSistema.Identificador = " & MiIDPais.ToString &
                                               " and iocConfSistema.Codigo like 'PNG%' ")

        Dim da As OleDbDataAdapter
        Dim dt As New DataTable

        da = New OleDbDataAdapter(Sql, _connection)
        dt.Reset()
        da.Fill(dt)

        For Each row As DataRow In dt.Rows
            Dim Valor As New DownloadSite(row("Codigo").ToString(), row("Valor").ToString())
            ' objpanel_Bandera is reused for every button, so after the loops it holds only the
            ' last panel created; each panel is wired to Bandera_Click.
            objpanel_Bandera = CrearObjetoPanel(Valor, 20)
            AddHandler objpanel_Bandera.ClickBoton, AddressOf Bandera_Click
            miListaBanderas.Add(objpanel_Bandera)
        Next

        ' Idioma is selected twice, under the aliases Codigo and Valor, so this table has the same
        ' column names as the configuration table and the Merge below can match its columns.
        Sql = IxdeViaMasterControlador.SelectSQL("iocPaíses.Idioma Codigo, iocPaíses.Idioma Valor", "iocPaíses")
        Dim dtIdioma As New DataTable
        da = New OleDbDataAdapter(Sql, _connection)
        dtIdioma.Reset()
        da.Fill(dtIdioma)
        For Each row As DataRow In dtIdioma.Rows
            Dim Valor As New DownloadSite(row("Codigo").ToString(), row("Valor").ToString())
            objpanel_Bandera = CrearObjetoPanel(Valor, 11)
            AddHandler objpanel_Bandera.ClickBoton, AddressOf Bandera_Click
            miListaBanderas.Add(objpanel_Bandera)
        Next

        ' After the merge, dtIdioma holds the language rows followed by the PNG configuration
        ' rows. txt_Pais shows Codigo and returns Valor.
        dtIdioma.Merge(dt)

        panelBanderas.MostrarLista(miListaBanderas)

        txt_Pais.DataSource = dtIdioma
        txt_Pais.DisplayMember = "Codigo"
        txt_Pais.ValueMember = "Valor"

        _loadingFlags = False
    End Sub

    Public Function CrearObjetoPanel(ByVal valor As Object, ByVal tamLetra As Integer) As PanelTactil.ObjetoPanel
        Dim miObjetoPanel As New PanelTactil.ObjetoPanel
        ' The cast throws InvalidCastException if valor is not a DownloadSite.
        Dim sitio As DownloadSite = CType(valor, DownloadSite)

        If Not IsDBNull(sitio.Impuesto) Then
            ' An image is loaded only when Impuesto (the "Valor" column) is longer than 8 characters
            ' and the file exists; otherwise the button shows text only.
            If sitio.Impuesto.Length > 8 Then
                ' StartupPath has no trailing separator, so Impuesto has to begin with one for the
                ' file to be found.
                If File.Exists(Application.StartupPath & sitio.Impuesto) Then
                    ' Image.FromFile keeps the file locked while the image is in use.
                    miObjetoPanel.ImagenPictureBox = Image.FromFile(Application.StartupPath & sitio.Impuesto)
                End If
            End If
        End If

        miObjetoPanel.MostrarImagen = True
        miObjetoPanel.VisibleLabel = True
        miObjetoPanel.AlineacionTextoLabel = ContentAlignment.BottomLeft
        miObjetoPanel.ColorLetraLabel = lblTitulo.ForeColor
        miObjetoPanel.ModoTamañoImagenPictureBox = PictureBoxSizeMode.CenterImage

        ' A new Arial font is built for each panel at the caller's size: 20 for configuration
        ' entries, 11 for languages.
        miObjetoPanel.FuenteTextoBoton = New Font("Arial", tamLetra, FontStyle.Regular)
        miObjetoPanel.TextoLabel = sitio.Pais
        miObjetoPanel.Anchor = AnchorStyles.None
        miObjetoPanel.Valor = sitio

        Return miObjetoPanel

    End Function

    Private Sub LoadLanguages()
        cbIdioma.Items.Clear()

        Dim dt As New DataTable
        Dim da As New OleDb.OleDbDataAdapter("select * from iocIDIOMAS", _connection)
        da.Fill(dt)

        ' España is always the first entry and the default, and OnContinueClick skips translation
        ' for it.
        cbIdioma.Items.Add("España")

        For Each row As DataRow In dt.Rows
            ' Only the second column's text before its first hyphen is listed, so X-Y becomes X;
            ' OnContinueClick adds the hyphen back. With no hyphen, IndexOf returns -1 and
            ' Substring throws.
            cbIdioma.Items.Add(row(1).ToString.Substring(0, row(1).ToString.IndexOf("-")))
        Next


        cbIdioma.SelectedIndex = 0
    End Sub

#End Region

#Region " Eventos Cambio Idioma "

    Private Sub OnContinueClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinuar.Click
        ' Translation runs first, so Label9.Text, copied into lblTipoPrograma below, is already in
        ' the chosen language.
        If cbIdioma.Text <> "" And cbIdioma.Text <> "España" Then
            _database = New Utilidades.ConexionBD(_connection)
            IniciarIdiomaPrograma(cbIdioma.Text & "-")

            Dim ClasesIdiomas As New Utilidades.Idiomas
            ClasesIdiomas.TraducirFormulario(_connection, Me)
        End If

        frIdioma.Visible = False
        frConfInicial.Location = New Point(20, 10)
        frConfInicial.Visible = True
        lblTitulo.Visible = True

        Label9.Location = lblTitulo.Location
        Label9.Visible = True
        lblTipoPrograma.Text = IxdeViaMasterControlador.MiSerialMaster & ": " & Label9.Text & " "
        txt_Nombre.Focus()

    End Sub

#End Region

#Region " Eventos Botones "

    ''' <summary>
    ''' With no Handles clause this runs only if attached elsewhere. Unlike OnStartClick, it checks
    ''' only the name and saves no site record.
    ''' </summary>
    Private Sub OnAcceptClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txt_Nombre.Text.Length > 0 Then
            CrearOpciones()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Debe introducir un Nombre", MsgBoxStyle.Exclamation, "IxdeVia")
        End If
    End Sub

    Private Sub OnStartClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        If txt_Nombre.Text.Length > 0 Then
            If txt_Pais.Text.Length > 0 Then
                CrearOpciones()
                ' Options are created before the site record is inserted and saved locally, and
                ' TopMost is cleared before closing.
                InsertSiteRecord()
                SaveToLocalDatabase()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.TopMost = False
                Me.Close()
            Else
                MsgBox("", MsgBoxStyle.Exclamation, "")
            End If
        Else
            MsgBox("", MsgBoxStyle.Exclamation, "")
            txt_Nombre.Focus()
        End If
    End Sub

#End Region

#Region " PROCESO MARQUESINA "
    Private Sub OnMarqueeTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMovMarquesina.Tick

        ' Each tick moves both pictures one pixel right. At 50 ms per tick, a 300-pixel frame
        ' takes 300 ticks, about 15 seconds, to cross.
        _marqueeImageA.Left += 1
        _marqueeImageB.Left += 1

        ' Once the leading picture has fully left the right edge, the two swap roles. The one that
        ' left is parked at minus its width, just off the left edge. The next tick waits 2000 ms,
        ' then ticks return to 50 ms.
        If _marqueeImageA.Left >= Me.frImagenesMarquesina.Width Then
            Dim temp As PictureBox = _marqueeImageA
            _marqueeImageA = _marqueeImageB
            _marqueeImageB = temp

            _marqueeImageB.Location = New System.Drawing.Point(-_marqueeImageB.Width, 0)

            tmrMovMarquesina.Interval = 2000
        Else

            tmrMovMarquesina.Interval = 50
        End If
    End Sub
#End Region

End Class
End Namespace

Imports System.Reflection
Imports AccessDatabase

Public Class PrincipalTPVTests

    ''' <summary>
    ''' La ventana principal del TPV tras la comprobación de licencia, con el ayudante de licencias que
    ''' Load crea en su primera línea, antes de comprobar el código diario.
    ''' </summary>
    Private Shared Function Principal() As Inicio.frm_PrincipalTPV
        Preparar("TPV")
        Dim ventana As Inicio.frm_PrincipalTPV = TrasLicencia.PrincipalTPV()
        GetType(Inicio.frm_PrincipalTPV).GetField("_licenseHelper", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(ventana,
            New Utilidades.Utilidades1(Campo(ventana, "_dbConnection"), DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, StringTable.ReadPrefixedString(732), Application.StartupPath))
        Return ventana
    End Function

    Private Shared Function Fallo(ventana As Form, boton As String) As Exception
        Return Assert.Throws(Of TargetInvocationException)(Sub() Clic(Campo(ventana, boton))).InnerException
    End Function

    Private Shared Sub Licencia(tipo As Integer)
        Sql("insert into licencia (clave, tipo_licencia) values ('', " & tipo & ")")
    End Sub

#Region "19. Módulos"

    <Fact>
    Public Sub Modulos_CadaBotonAbreSuModulo()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Dim modulos As New Dictionary(Of String, String) From {
            {"_btMantenimiento", "PrincipalMantenimiento.frm_PrincipalTPV"}, {"_btAgenda", "Agenda.frm_PrincipalTPV"},
            {"_btStock", "Stock.frmPrincipalTPV"}, {"_btClientesDeuda", "ClientesConDeuda.frmClientesConDeuda"},
            {"_Button3", "Promociones.frm_PrincipalTPV"}, {"_btListados", "Listados_Principal.frmOpcionesListado"},
            {"_cmdGraficos", "Graficos.frmPrincipal"}, {"_cmdConfiguracion", "Configuracion.frm_Principal"},
            {"_btAcercaDe", "AcercaDe.frm_Principal"}, {"_cmdEmails", "ServicioCorreos.frmPrincipal"},
            {"_cmdAsistencia", "Asistencia.frmPrincipal"}, {"_btBonos", "Bonos.frm_PrincipalTPV"},
            {"_cmdClinicas", "Clinicas.frm_PrincipalTPV"}, {"_cmdHistorialClinico", "HistorialClinico.frmPrincipal"},
            {"_btComisiones", "Comisiones.frm_PrincipalTPV"}, {"_bt_controlhorario", "Control_Horario.frmOpciones"},
            {"_cmdWhatsApp", "EnvioMensajes.frmPrincipal"}, {"_cmdAyuda", "CodigoBarras.frmMenuAyuda"},
            {"_cmdCondiciones", "CondicionesUso.frmPrincipal"}}
        For Each modulo As KeyValuePair(Of String, String) In modulos
            Assert.Equal({modulo.Value}, Abre(ventana, modulo.Key))
        Next
        Assert.False(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub Modulos_EdicionTPVConLicenciaCaducadaSoloAvisa()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Sql("insert into datos (nombre, valor) values ('versinstalando', 'VERSION_TPV_01')")
        Licencia(FacturacionElectronicaPV.CompSoftware.ModoCaducado)
        Assert.Equal({"Avisos.frmModCaducado"}, Abre(ventana, "_btAgenda"))
        Assert.Equal({"Avisos.frmModCaducado"}, Abre(ventana, "_btStock"))
    End Sub

    <Fact>
    Public Sub SMSYFacturaElectronica_SoloTrasElAvisoDeCaducidad()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Assert.Empty(Abre(ventana, "_btSMS"))
        Assert.Empty(Abre(ventana, "_cmdFacturaE"))
        Licencia(1)
        Assert.Equal({"Avisos.frmModCaducado", "SMS.frmPrincipal"}, Abre(ventana, "_btSMS"))
        ' La factura electrónica pide además el tipo de licencia 0.
        Assert.Equal({"Avisos.frmModCaducado", "Avisos.frmModCaducado"}, Abre(ventana, "_cmdFacturaE"))
    End Sub

    <Fact>
    Public Sub ConfiguracionYAcercaDe_LaRespuestaDecide()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Abre(ventana, "_cmdConfiguracion")
        Assert.False(ventana.IsDisposed)
        ' Volver del Acerca de muestra la espera, que se quita al primer tic.
        Abre(ventana, "_btAcercaDe")
        Assert.True(Marcado(Campo(ventana, "_frEspera")))
        Dim espera As Timer = Campo(ventana, "_tmrEspera")
        Assert.True(espera.Enabled)
        Tic(espera)
        ' Aceptar en la configuración cierra la ventana principal.
        Abre(ventana, "_cmdConfiguracion", DialogResult.OK)
        Assert.True(ventana.IsDisposed)
    End Sub

#End Region

#Region "20. Caja"

    <Fact>
    Public Sub Caja_SinDatosDeLicenciaNoAbreNada()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Assert.Empty(Abre(ventana, "_btCaja"))
        Assert.False(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub Caja_LicenciaCaducadaAvisaYLaComprobacionTicketBaiNoDejaAbrir()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Licencia(1)
        ' Pasa el aviso y las comprobaciones de caja; la de TicketBAI responde False (el indicador de
        ' TicketBAI que pone Load es un valor oculto).
        Assert.Equal({"Avisos.frmModCaducado"}, Abre(ventana, "_btCaja"))
    End Sub

#End Region

#Region "21. Paneles de licencia"

    <Fact>
    Public Sub PanelesDeLicencia_SeAbrenYSeCierran()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' El nombre del programa es un valor oculto: "" contiene "", así que sale el panel PELLARIX.
        Clic(Campo(ventana, "_cmdTipoLicencia"))
        Assert.True(Marcado(Campo(ventana, "_frTipoLicenciaPellarix")))
        Clic(Campo(ventana, "_Button2"))
        Assert.False(Marcado(Campo(ventana, "_frTipoLicenciaPellarix")))
        Clic(Campo(ventana, "_cmdTienda"))
        Assert.True(Marcado(Campo(ventana, "_frComprar")))
        Clic(Campo(ventana, "_Button7"))
        Assert.False(Marcado(Campo(ventana, "_frComprar")))
        Clic(Campo(ventana, "_cmdComprarPromo"))
        Assert.True(Marcado(Campo(ventana, "_frComprar")))
        Clic(Campo(ventana, "_cmdTipoLicencia"))
        Clic(Campo(ventana, "_Button5"))
        Assert.False(Marcado(Campo(ventana, "_frComprar")))
        Assert.False(Marcado(Campo(ventana, "_frTipoLicenciaPellarix")))
    End Sub

    <Fact>
    Public Sub PanelTipoLicencia_ParpadeanLaColumnaYElTipo()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' El botón está en el menú, junto a cmdTipoLicencia, y se alcanza con la tabla aún oculta.
        Dim boton As Button = Campo(ventana, "_cmdSalirTipoLicencia")
        Assert.Same(Campo(ventana, "_Panel1"), boton.Parent)
        Assert.False(Marcado(Campo(ventana, "_frTipoLicencia")))
        Clic(boton)
        Assert.True(Marcado(Campo(ventana, "_frTipoLicencia")))
        Dim resalto As Timer = Campo(ventana, "_tmrResaltoTipoLicencia")
        Assert.True(resalto.Enabled)
        Dim columna As DataGridViewColumn = CType(Campo(ventana, "_gridTiposLicencia"), DataGridView).Columns(0)
        Dim tipo As Label = Campo(ventana, "_lblTipoLicencia")
        Tic(resalto)
        Assert.Equal(Color.Yellow, columna.DefaultCellStyle.BackColor)
        Assert.Equal(Color.Black, tipo.ForeColor)
        Tic(resalto)
        Assert.Equal(Color.White, columna.DefaultCellStyle.BackColor)
        Assert.Equal(Color.Red, tipo.ForeColor)
        resalto.Enabled = False
        ' El botón de versión básica sigue oculto: su parpadeo se apaga solo.
        Dim basico As Timer = Campo(ventana, "_tmrResaltoBasico")
        basico.Enabled = True
        Tic(basico)
        Assert.False(basico.Enabled)
    End Sub

    <Fact>
    Public Sub VersionBasica_ElPeriodoDePruebaSeDetieneEnLosValoresOcultos()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' LicenseChecker.StartTrial cifra sus campos con valores ocultos (Mid desde 0): no llega a las condiciones.
        For Each boton As String In {"_cmdActivarBasico", "_cmdPasarBasico"}
            Assert.Empty(ConDialogos(Sub() Assert.IsType(Of ArgumentException)(Fallo(ventana, boton))))
        Next
        Assert.False(ventana.IsDisposed)
    End Sub

#End Region

#Region "22. Registro, conexión, bloqueo, salida y enlaces"

    <Fact>
    Public Sub ActivarLicencia_AbreElRegistroYAlVolverMuestraLaEspera()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(ventana, "_cmdActivarLicencia")))
        Assert.Contains(vistos, Function(v) v.StartsWith("frm_RegistroAZ:"))
        ' Load del registro reemplaza un marcador que es un valor oculto ("").
        Assert.Contains(vistos, Function(v) v.StartsWith("Error:"))
        Assert.True(Marcado(Campo(ventana, "_frEspera")))
        Dim espera As Timer = Campo(ventana, "_tmrEspera")
        Assert.True(espera.Enabled)
        Tic(espera)
        Assert.False(Marcado(Campo(ventana, "_frEspera")))
        Assert.False(espera.Enabled)
    End Sub

    <Fact>
    Public Sub ConectarEnRed_AceptarAvisaDelReinicioYCierra()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' En el centro del botón Volver está el propio botón (la ayuda no lo tapa).
        Dim encima As Control = Nothing
        Assert.StartsWith("frmConexionBDTPV:", Assert.Single(ConDialogos(Sub() Clic(Campo(ventana, "_cmdConectarRed")), tipo:=GetType(Inicio.frmConexionBDTPV),
            usuario:=Sub(f)
                         Dim volver As Button = Campo(f, "_cmd_Salir")
                         encima = volver.Parent.GetChildAtPoint(New Point(volver.Left + volver.Width \ 2, volver.Top + volver.Height \ 2))
                         f.DialogResult = DialogResult.Cancel
                     End Sub)))
        Assert.Equal("cmd_Salir", encima.Name)
        Assert.False(ventana.IsDisposed)
        Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(ventana, "_cmdConectarRed")), DialogResult.OK)
        Assert.Equal(2, vistos.Count)
        Assert.StartsWith("MessageBoxForm: AVISO IMPORTANTE", vistos(1))
        Assert.True(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub NivelesDeAcceso_GrabaLaEntradaYPideLaContrasena()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' Sin datos de licencia el tipo coincide con el de demo caducada (valor oculto 0): solo el aviso.
        Assert.Equal({"Avisos.frmModCaducado"}, Abre(ventana, "_cmd_NivelesAcceso"))
        Assert.Equal(1L, Sql("select count(*) from auditoria_accesos where usuario = 0 and sin_contrasena = 0"))
        Assert.False(ventana.IsDisposed)

        Licencia(10)
        Assert.StartsWith("frm_ContraseñaTPV:", Assert.Single(ConDialogos(Sub() Clic(Campo(ventana, "_cmd_NivelesAcceso")))))
        ' Toda respuesta de la contraseña cuenta como fallida (la comparación es un valor oculto):
        ' otra entrada y la ventana se cierra.
        Assert.Equal(3L, Sql("select count(*) from auditoria_accesos"))
        Assert.True(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub Salir_CierraYGrabaLaSalida()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' Una ventana en pantalla tiene su identificador; solo entonces Close pasa por FormClosing.
        Assert.NotEqual(IntPtr.Zero, ventana.Handle)
        Clic(Campo(ventana, "_cmd_Salir"))
        Assert.True(ventana.IsDisposed)
        Assert.Equal(1L, Sql("select count(*) from auditoria_accesos where usuario = 0 and sin_contrasena = 0 and equipo = '" & DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName & "'"))
    End Sub

    <Fact>
    Public Sub EnlacesYAsistente_SinDestinoNoArrancanNada()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        ' La ruta de actualización es un valor oculto y la de textil de datos está vacía.
        Assert.IsType(Of InvalidOperationException)(Fallo(ventana, "_cmdActualizar"))
        ' Sin AsistenteVirtualSeldador.exe en la carpeta del programa no pasa nada.
        Assert.Empty(Abre(ventana, "_cmdAsistenteIA"))
    End Sub

    <Fact>
    Public Sub DisenoNuevo_GuardarAvisaYCierra()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Assert.StartsWith("frmDiseñoNuevo:", Assert.Single(ConDialogos(Sub() Clic(Campo(ventana, "_lbldiseñonuevo")))))
        Assert.False(ventana.IsDisposed)
        Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(ventana, "_lbldiseñonuevo")), DialogResult.OK)
        Assert.StartsWith("MessageBoxForm: Aviso", vistos(1))
        Assert.True(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub PanelDePromocion_SubeHastaLaSeparacionYElContadorSeDetiene()
        Dim ventana As Inicio.frm_PrincipalTPV = Principal()
        Dim promo As Panel = Campo(ventana, "_frPromocion_1")
        Dim separacion As Panel = Campo(ventana, "_fr_SeparacionPaneles")
        Dim destino As Integer = separacion.Top + separacion.Height + 10
        Dim sube As Timer = Campo(ventana, "_tmr_Promo_Mov")
        sube.Enabled = True
        Dim antes As Integer = promo.Top
        Tic(sube)
        Assert.Equal(antes - 10, promo.Top)
        While sube.Enabled
            Tic(sube)
        End While
        Assert.Equal(destino, promo.Top)
        ' El tiempo restante divide por un valor oculto (0).
        Assert.IsType(Of DivideByZeroException)(Assert.Throws(Of TargetInvocationException)(Sub() Tic(Campo(ventana, "_tmr_Promo_1"))).InnerException)
    End Sub

#End Region

End Class

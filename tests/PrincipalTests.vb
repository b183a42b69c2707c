Imports System.Reflection
Imports AccessDatabase

''' <summary>
''' La ventana principal de la clínica (frm_Principal), detrás de la comprobación de licencia de su
''' constructor y sin mostrarla: su Load cierra la ventana con el código diario.
''' </summary>
Public Class PrincipalTests

    ' --- Abrir un módulo (trabajo 9) ---

    <Fact>
    Public Sub AbrirModulo_SinLicenciaAvisaDeCaducadaYStockAbreSinComprobarla()
        Preparar()
        ' Leaving the Using disposes the window, and the handler added in Principal then disposes
        ' its timers as well, so a running timer from one test cannot fire during a later test.
        Using p = Principal()
            ' With no licence row the agenda button stops at the expired-module notice, while the
            ' stock button opens its module straight away, so this check is made button by button
            ' rather than once for the whole menu.
            Assert.Equal({"Avisos.frmModCaducado"}, Abre(p, "_btAgenda"))
            Assert.Equal({"Stock.frmPrincipal"}, Abre(p, "_btStock"))
        End Using
    End Sub

    ''' <summary>
    ''' Checks two things: every menu entry can be reached on screen, and without licence data each
    ''' licence-guarded entry stops at the expired notice while the other entries open their own
    ''' module.
    ''' </summary>
    <Fact>
    Public Sub Menu_LasEntradasConPuertaSoloAvisanYLasDemasAbrenSuModulo()
        Preparar()
        Using p = Principal()
            ' These fourteen buttons each show only the expired notice in the second loop; the
            ' layout loop below checks them together with four buttons that have no licence check.
            Dim conPuerta = {"btMantenimiento", "btBonos", "btClientesDeuda", "btComisiones", "btSMS", "btListados", "cmdGraficos", "cmdClinicas",
                             "bt_controlhorario", "cmdAsistencia", "cmdWhatsApp", "Button3", "cmdEmails", "cmdFacturaE"}
            ' Cada botón que se pulsa está a la vista, con su rótulo, dentro de la ventana y sin pisar a otro.
            Dim ocupado As New List(Of Rectangle)
            For Each nombre In conPuerta.Concat({"cmdAyuda", "cmdConfiguracion", "btAcercaDe", "fr_Zoom4"})
                ' The private field holds the control's name with an underscore in front, which is
                ' why the message below prints c.Name without it.
                Dim boton = CType(Campo(p, "_" & nombre), Button)
                Assert.NotEqual("", boton.Text)
                ' Bounds is relative to the button's parent; each ancestor's Location added below
                ' turns it into the form's client coordinates, so a button at (10,20) inside a
                ' panel at (100,50) ends up as (110,70).
                Dim zona = boton.Bounds
                Dim c As Control = boton
                ' Each level up to the form must pass Marcado and lie wholly inside its parent's
                ' client rectangle, so a button clipped by any container fails with that
                ' container's name in the message.
                While c IsNot p
                    Assert.True(Marcado(c) AndAlso c.Parent.ClientRectangle.Contains(c.Bounds), nombre & " en " & c.Name)
                    ' The button's own Location is already part of Bounds, so only the containers
                    ' above it are added.
                    If c IsNot boton Then zona.Offset(c.Location)
                    c = c.Parent
                End While
                ' Every button is compared against all the earlier ones; IntersectsWith uses
                ' strict comparisons, so two buttons that only share an edge still pass.
                Assert.False(ocupado.Any(Function(r) r.IntersectsWith(zona)), nombre)
                ocupado.Add(zona)
            Next
            ' btListados tiene su propia puerta (estado de licencia e idioma), que con los valores ocultos también se cierra.
            For Each boton In conPuerta
                ' The same expected list for every guarded entry also shows that none of them
                ' opens its module after the notice.
                Assert.Equal({"Avisos.frmModCaducado"}, Abre(p, "_" & boton))
            Next
            ' The flag and help buttons have no licence check and open their windows directly.
            Assert.Equal({"ConfRegional.frm_Principal"}, Abre(p, "_Bandera"))
            Assert.Equal({"CodigoBarras.frmMenuAyuda"}, Abre(p, "_cmdAyuda"))
            ' Ventanas modales: el resultado que cerraría la principal es un número oculto, así que Aceptar no la cierra.
            Assert.Equal({"Configuracion.frm_Principal"}, Abre(p, "_cmdConfiguracion", DialogResult.OK))
            ' The third argument of Abre is the answer given to the modal window; the About button
            ' and fr_Zoom4 open the same About window, and even after OK the main window stays
            ' open.
            Assert.Equal({"AcercaDe.frm_Principal"}, Abre(p, "_btAcercaDe", DialogResult.OK))
            Assert.Equal({"AcercaDe.frm_Principal"}, Abre(p, "_fr_Zoom4", DialogResult.OK))
            Assert.False(p.IsDisposed)
        End Using
    End Sub

    ' --- Caja (trabajo 10) ---

    <Fact>
    Public Sub Caja_SinLicenciaSoloAvisaDeCaducadaYNoAbreNingunaCaja()
        Preparar()
        Using p = Principal()
            ' Exactly one window is seen, so no cash window of any kind opens after the notice.
            Assert.Equal({"Avisos.frmModCaducado"}, Abre(p, "_btCaja"))
        End Using
    End Sub

    ' --- Conexión a la base de datos (trabajo 11) ---

    <Fact>
    Public Sub ConectarEnRed_AbreLaVentanaDeConexionConLaCarpetaDelPrograma()
        Preparar()
        Using p = Principal()
            ' Atendiendo records full type names, so the entry starts with the namespace Inicio,
            ' and it answers Cancel, which leaves the main window open.
            Dim vistos = Atendiendo(Sub() Clic(Campo(p, "_cmdConectarEnRed")))
            Assert.Single(vistos)
            Assert.StartsWith("Inicio.frmConexionBD:", vistos(0))
            ' The recorded entry also carries the window's contents, where the new-connection
            ' caption and the program folder both have to appear.
            Assert.Contains("Crear conexión Nueva", vistos(0))
            Assert.Contains(DatabaseHelper.AppDirectory, vistos(0))
            Assert.False(p.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' Builds the connection window directly with the shared connection and the backup directory
    ''' and file name, so its buttons can be clicked without going through the main window.
    ''' </summary>
    <Fact>
    Public Sub VentanaConexion_CrearSinElegirFicheroSigueAbiertaYSalirFallaConSuResultadoOculto()
        Preparar()
        Using f As New Inicio.frmConexionBD(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            f.Show()
            ' El selector de ficheros se cancela: no se graba nada y la ventana sigue abierta.
            Assert.Single(Atendiendo(Sub() Clic(Campo(f, "_cmdCrearConexion"))))
            Assert.False(f.IsDisposed)
            ' Elegir la base de datos que ya está en uso se rechaza con un aviso.
            Dim vistos = EligiendoFichero(Sub() Clic(Campo(f, "_cmdCrearConexion")), RutaBaseDatos)
            ' The first entry is the file picker and the second is the message box that rejects
            ' the file already in use.
            Assert.Equal(2, vistos.Count)
            Assert.StartsWith("MessageBoxForm:", vistos(1))
            Assert.False(f.IsDisposed)
            ' No BaseDatos row is written to datos, so a rejected file leaves the stored
            ' connection setting unchanged.
            Assert.Equal(0L, Sql("select count(*) from datos where nombre = 'BaseDatos'"))
            ' Salir cierra con CInt(20933), un número oculto que no es un DialogResult.
            Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Clic(Campo(f, "_cmd_Salir")))
            ' Assigning DialogResult a number outside its enumeration raises
            ' InvalidEnumArgumentException; reflection wraps it, so the test unwraps the inner
            ' exception.
            Assert.IsType(Of ComponentModel.InvalidEnumArgumentException)(ex.InnerException)
        End Using
    End Sub

    <Fact>
    Public Sub VentanaConexion_RestaurarCierraLaConexionDelProgramaYNoPuedeAbrirLaDeFabrica()
        Preparar()
        Using f As New Inicio.frmConexionBD(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
            f.Show()
            ' La conexión de fábrica (My.Settings) apunta a un servidor de ficheros que aquí no existe.
            Assert.Throws(Of TargetInvocationException)(Sub() Clic(Campo(f, "_btnDefault")))
            ' After the failed attempt the program's shared connection is left Closed and the
            ' window stays open; any code that runs after this button must reopen the connection
            ' itself.
            Assert.Equal(Data.ConnectionState.Closed, DatabaseHelper.Connection.State)
            Assert.False(f.IsDisposed)
        End Using
    End Sub

    ' --- Bloquear / cambiar de usuario (trabajo 12) ---

    <Fact>
    Public Sub Bloquear_AnotaLaEntradaPideLaContraseñaYAlVolverMuestraElUsuarioDelEquipo()
        Preparar()
        ' Person 3 is named with the backup directory and file name joined together, which is the
        ' string the TPV exit test finds in the equipo column, so the lookup after the password
        ' finds this person.
        Sql("insert into personal (idpersonal, nombre) values (3, '" & DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName & "')")
        ' Employee 5 links person 3 to client 7; the checks below expect the client's name on the
        ' user label and the employee number on the terminal button.
        Sql("insert into empleados (idempleado, idpersonal, IdCliente) values (5, 3, 7)")
        Sql("insert into cliente (idcliente, nombre, apellido1) values (7, 'Ana', 'Ruiz')")
        ' The click changes the global AppUserId, so the value is saved here and put back in
        ' Finally even when an assertion fails, keeping later tests unaffected.
        Dim antes As Integer = DatabaseHelper.AppUserId
        Using p = Principal()
            Try
                ' The password window is answered with Cancel, and the machine's user is still
                ' picked up afterwards.
                Dim vistos = Atendiendo(Sub() Clic(Campo(p, "_cmd_NivelesAcceso")))
                Assert.Single(vistos)
                Assert.StartsWith("Inicio.frm_Contraseña:", vistos(0))
                Assert.Equal("Ana Ruiz", CType(Campo(p, "_lblUsuario"), Label).Text)
                Assert.Equal("Login: 5", CType(Campo(p, "_cmd_Terminal"), Control).Text)
                ' La entrada de antes de la contraseña y la de después, ya con el usuario del equipo.
                Assert.Equal(1L, Sql("select count(*) from auditoria_accesos where usuario = " & antes))
                ' The second audit entry is recorded under 7, the client id, and not under
                ' employee 5 or person 3.
                Assert.Equal(1L, Sql("select count(*) from auditoria_accesos where usuario = 7"))
                Assert.False(p.IsDisposed)
            Finally
                DatabaseHelper.AppUserId = antes
            End Try
        End Using
    End Sub

    ' --- Salir (trabajo 13) ---

    <Fact>
    Public Sub Salir_OfreceLosEnviosPendientesYCierraLaVentanaPrincipal()
        Preparar()
        ' TicketBAI lo activa Load (TieneActivadoTicketbai), que aquí se llama aparte; el valor que lo
        ' activa es oculto (""): una fila con valorsino vacío lo activa.
        Sql("insert into paramvariables (nombrevariable, valorsino) values ('ACTIVADO_TICKETBAI', '')")
        ' An API billing flag, an issuer in Gipuzkoa and one stored electronic invoice together
        ' make the exit offer the pending sends.
        Sql("insert into datos (nombre, valor) values ('FacturacionApi', 'True')")
        Sql("insert into emisor_facturacion (provincia) values ('GIPUZKOA')")
        Sql("insert into facturas_electronicas (numero) values ('1')")
        Using p = Principal()
            ' Load is not run in these tests, so the TicketBAI flag has to be set by calling this
            ' method directly before the exit.
            p.TieneActivadoTicketbai()
            ' Una ventana en pantalla tiene su identificador; solo entonces Close pasa por FormClosing.
            Assert.NotEqual(IntPtr.Zero, p.Handle)
            ' Tipos reduces the recorded entries to type names; the pending-sends window is the
            ' only modal seen, and the window still closes after it is cancelled.
            Assert.Equal({"FacturacionElectronicaPV.frmEnviosPendientes"}, Tipos(Atendiendo(Sub() Clic(Campo(p, "_cmd_Salir")))))
            Assert.True(p.IsDisposed)
        End Using
    End Sub

    ' --- Reloj, QR, cartel y marquesina (trabajo 14) ---

    <Fact>
    Public Sub Reloj_SeMuestraSobreElMenuMarcaLaHoraYSeCierra()
        Preparar()
        Using p = Principal()
            Dim reloj = CType(Campo(p, "_fr_Reloj"), Panel)
            Clic(Campo(p, "_cmdHora"))
            Assert.True(Marcado(reloj))
            ' The clock panel opens at the menu's position, covering it.
            Assert.Equal(CType(Campo(p, "_fr_menu"), Panel).Location, reloj.Location)
            ' One tick writes the same time text to four places: the time label, the clock label,
            ' the hour button and the second time label.
            Tic(CType(Campo(p, "_tmr_Reloj"), Timer))
            Dim hora As String = CType(Campo(p, "_lblHora"), Label).Text
            Assert.Equal(CType(Campo(p, "_lbl_Reloj"), Label).Text, hora)
            Assert.Equal(hora, CType(Campo(p, "_cmdHora"), Button).Text)
            Assert.Equal(hora, CType(Campo(p, "_lbl_hora_2"), Label).Text)
            Clic(Campo(p, "_cmdSalirHora"))
            Assert.False(Marcado(reloj))
        End Using
    End Sub

    <Fact>
    Public Sub CodigoQR_SeGeneraPegadoAlBotonDeSalir()
        Preparar()
        Using p = Principal()
            ' Generating the QR code raises no dialog.
            Assert.Empty(Atendiendo(Sub() p.GenerarQR()))
            Dim qr = CType(Campo(p, "_imgQrSolver"), PictureBox)
            Dim salir = CType(Campo(p, "_cmd_Salir"), Button)
            Assert.NotNull(qr.Image)
            ' The QR's right edge touches the exit button's left edge, with the tops aligned; for
            ' example, an exit button at Left 500 and a QR 80 wide put the QR at 420.
            Assert.Equal(salir.Left - qr.Width, qr.Left)
            Assert.Equal(salir.Top, qr.Top)
        End Using
    End Sub

    <Fact>
    Public Sub Cartel_ElGiroDelTextoFallaConSuPosicionOcultaACero()
        Preparar()
        Using p = Principal()
            ' Tic runs the handler through reflection, so its ArgumentException arrives wrapped in
            ' TargetInvocationException.
            Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Tic(CType(Campo(p, "_TmrBanner"), Timer)))
            Assert.IsType(Of ArgumentException)(ex.InnerException)
        End Using
    End Sub

    <Fact>
    Public Sub Marquesina_AbreLosExtrasQueSeDesplazanHastaSuTope()
        Preparar()
        Using p = Principal()
            Dim extras = CType(Campo(p, "_frExtras"), Panel)
            Dim desplazar = CType(Campo(p, "_tmrExtras"), Timer)
            Dim info = CType(Campo(p, "_tmrInfo"), Timer)
            Clic(Campo(p, "_cmd_Ayuda"))
            Assert.True(Marcado(Campo(p, "_frMarquesina")))
            Assert.True(Marcado(extras))
            ' One click on the help button shows the marquee and the extras and starts three
            ' timers.
            Assert.True(info.Enabled AndAlso desplazar.Enabled AndAlso CType(Campo(p, "_tmrMovInfo"), Timer).Enabled)
            ' The extras panel starts as wide as frHijo and at Left 0.
            Assert.Equal(CType(Campo(p, "_frHijo"), Panel).Width, extras.Width)
            Assert.Equal(0, extras.Left)
            Dim pasos As Integer = 0
            ' The limit of 200 stops the loop if the timer never switches itself off.
            While desplazar.Enabled AndAlso pasos < 200
                Tic(desplazar)
                pasos += 1
            End While
            ' The timer switches itself off after exactly 103 ticks with the panel at -17500; any
            ' change to the step or to the stop test changes one of these two numbers.
            Assert.Equal(103, pasos)
            Assert.Equal(-17500, extras.Left)
            ' When the scrolling ends, the info timer is left stopped with its interval set to 30.
            Assert.Equal(30, info.Interval)
            Assert.False(info.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MarquesinaDeImagenes_ElPrimerTicFallaConSuIntervaloOcultoACero()
        Preparar()
        Using p = Principal()
            Dim temporizador = CType(Campo(p, "_tmrMovMarquesina"), Timer)
            ' Principal disabled this timer, yet Tic still runs its handler, so the failure comes
            ' from the handler itself.
            Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Tic(temporizador))
            Assert.IsType(Of ArgumentOutOfRangeException)(ex.InnerException)
        End Using
    End Sub

    ' --- Idiomas, colores y tamaño (trabajo 15) ---

    <Fact>
    Public Sub Idiomas_LaListaSeDespliegaYElegirUnIdiomaLoGuardaYLaPliega()
        Preparar()
        ' One translation row for Ingles_EN is enough to make the language appear in the list,
        ' shown without its suffix after a fixed first entry for the installation language.
        Sql("insert into traducciones (idioma, texto, traduccion) values ('Ingles_EN', 'Salir', 'Exit')")
        Using p = Principal()
            Dim lista = CType(Campo(p, "_lbIdiomas"), ListBox)
            Dim marco = CType(Campo(p, "_Frame4"), Panel)
            Assert.Equal({"Idioma de instalación", "Ingles"}, lista.Items.Cast(Of String)())
            ' Clicking fr_Zoom3 unfolds the frame down to the list's bottom edge and starts the
            ' folding timer.
            Clic(Campo(p, "_fr_Zoom3"))
            Assert.Equal(lista.Top + lista.Height, marco.Height)
            Assert.True(CType(Campo(p, "_tmrIdiomas"), Timer).Enabled)
            ' Choosing a language asks for confirmation; a Yes answer stores the full code
            ' Ingles_EN, not the displayed name.
            Dim vistos = Atendiendo(Sub() lista.SelectedIndex = 1, GetType(Form), Sub(f) f.DialogResult = DialogResult.Yes)
            Assert.Single(vistos)
            Assert.Contains("Confirmar acción", vistos(0))
            Assert.Equal("Ingles_EN", Sql("select opcion_idioma from usuarios"))
            ' After a choice the frame folds to 18 pixels above the list's top, never below zero;
            ' a list at Top 10 gives height 0.
            Assert.Equal(Math.Max(0, lista.Top - 18), marco.Height)
            ' El idioma de instalación no cambia el idioma: borra los textos web de la configuración.
            Sql("insert into config (Id_Config, texto_Web, textoWebEN) values (1, 'Hola', 'Hello')")
            ' Choosing the installation language also asks for confirmation.
            Assert.Single(Atendiendo(Sub() lista.SelectedIndex = 0, GetType(Form), Sub(f) f.DialogResult = DialogResult.Yes))
            ' Concatenation with NULL gives NULL, so an empty result shows that both web texts
            ' were set to empty text and not to NULL.
            Assert.Equal("", Sql("select texto_Web || textoWebEN from config"))
            Assert.Equal("Ingles_EN", Sql("select opcion_idioma from usuarios"))
        End Using
    End Sub

    <Fact>
    Public Sub Idiomas_SinConfirmarNoCambiaNadaYElTemporizadorPliegaLaLista()
        Preparar()
        Sql("insert into traducciones (idioma, texto, traduccion) values ('Ingles_EN', 'Salir', 'Exit')")
        Using p = Principal()
            Dim lista = CType(Campo(p, "_lbIdiomas"), ListBox)
            Dim marco = CType(Campo(p, "_Frame4"), Panel)
            Dim temporizador = CType(Campo(p, "_tmrIdiomas"), Timer)
            Clic(Campo(p, "_fr_Zoom3"))
            Assert.Single(Atendiendo(Sub() lista.SelectedIndex = 1, GetType(Form), Sub(f) f.DialogResult = DialogResult.No))
            ' Answering No writes nothing, and the language column stays NULL.
            Assert.IsType(Of DBNull)(Sql("select opcion_idioma from usuarios"))
            Clic(Campo(p, "_fr_Zoom3"))
            ' After a second click on the header, one tick folds the list and stops the timer.
            Tic(temporizador)
            Assert.False(temporizador.Enabled)
            Assert.Equal(Math.Max(0, lista.Top - 18), marco.Height)
        End Using
    End Sub

    <Fact>
    Public Sub Colores_CadaClicPasaAlTemaSiguienteYLaVentanaTomaElColorDeSuCabecera()
        Preparar()
        ' Theme 1 is marked active with a red bar colour and theme 2 has a blue one; the window
        ' starts with the active theme's bar colour.
        Sql("insert into colores (tema, barras, hijo, activo) values (1, " & Color.Red.ToArgb() & ", " & Color.Green.ToArgb() & ", 1), (2, " & Color.Blue.ToArgb() & ", " & Color.Yellow.ToArgb() & ", 0)")
        Using p = Principal()
            Assert.Equal(Color.Red.ToArgb(), p.BackColor.ToArgb())
            Clic(Campo(p, "_fr_Zoom2"))
            ' One click moves to the next theme, and the window takes that theme's bar colour, the
            ' same colour as its header.
            Assert.Equal(Color.Blue.ToArgb(), p.BackColor.ToArgb())
            Assert.Equal(CType(Campo(p, "_fr_cabecera"), Panel).BackColor, p.BackColor)
        End Using
    End Sub

    ' --- Registro, compra y activación (trabajo 16) ---

    <Fact>
    Public Sub SolicitarRegistro_ElSoporteFallaAlCargarUnTextoOcultoYAceptarloQuitaLaEspera()
        Preparar()
        Using p = Principal()
            Dim espera = CType(Campo(p, "_frEspera"), Panel)
            ' El panel de espera aparece con el modo ecotáctil, en el tic de su temporizador.
            Assert.False(Marcado(espera))
            ' The setting is inserted after the window was built and only shows up on the next
            ' tick, so the timer reads it each time it fires.
            Sql("insert into datos (nombre, valor) values ('Modo_Ecotactil', 'True')")
            Tic(CType(Campo(p, "_tmrEspera"), Timer))
            Assert.True(Marcado(espera))
            ' With OK as the answer, the error report comes first and the request window second;
            ' accepting it hides the waiting panel and stops its timer.
            Dim vistos = ConDialogos(Sub() Clic(Campo(p, "_cmdRegistrar")), DialogResult.OK)
            Assert.Equal(2, vistos.Count)
            Assert.StartsWith("Error:", vistos(0))
            Assert.StartsWith("frmSolicitar:", vistos(1))
            Assert.False(Marcado(espera))
            Assert.False(CType(Campo(p, "_tmrEspera"), Timer).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ComoComprar_ElPanelSeColocaSobreElMenuYButton4LoOculta()
        Preparar()
        Using p = Principal()
            Dim panel = CType(Campo(p, "_frComprar"), Panel)
            Clic(Campo(p, "_cmdComoComprar"))
            Assert.True(Marcado(panel))
            ' The buy panel opens at the menu's position, like the clock panel.
            Assert.Equal(CType(Campo(p, "_fr_menu"), Panel).Location, panel.Location)
            Clic(Campo(p, "_Button4"))
            Assert.False(Marcado(panel))
        End Using
    End Sub

    <Fact>
    Public Sub ActivacionOculta_SinActivacionHalladaButton2PoneButton1EnVerdeYNingunoMuestraButton2()
        Preparar()
        Using p = Principal()
            Dim boton2 = CType(Campo(p, "_Button2"), Button)
            ' Clicking Button1 does not show Button2; Clic still reaches Button2 while it is
            ' hidden.
            Clic(Campo(p, "_Button1"))
            Assert.False(Marcado(boton2))
            Clic(boton2)
            Assert.Equal(Color.Honeydew, CType(Campo(p, "_Button1"), Button).BackColor)
            Assert.False(Marcado(boton2))
        End Using
    End Sub

    ' --- Diseño nuevo (trabajo 17) ---

    <Fact>
    Public Sub DiseñoNuevo_SalirNoCambiaNadaYGuardarAvisaYCierraLaVentanaPrincipal()
        Preparar()
        Using p = Principal()
            ' Instead of a preset answer, the callback clicks the design window's own Cancel
            ' button, and only one window appears.
            Dim vistos = Atendiendo(Sub() Clic(Campo(p, "_lbldiseñonuevo")), GetType(Inicio.frmDiseñoNuevo), Sub(f) Clic(Campo(f, "_cmdCancelar")))
            Assert.Single(vistos)
            Assert.False(p.IsDisposed)
            ' Saving adds an information message and then closes the main window.
            vistos = Atendiendo(Sub() Clic(Campo(p, "_lbldiseñonuevo")), GetType(Inicio.frmDiseñoNuevo), Sub(f) Clic(Campo(f, "_cmdGuardar")))
            Assert.Equal(2, vistos.Count)
            Assert.StartsWith("Inicio.frmDiseñoNuevo:", vistos(0))
            Assert.Contains("Informacion", vistos(1))
            Assert.True(p.IsDisposed)
        End Using
    End Sub

    ' --- Avisos al mostrarse (trabajo 18) ---

    <Fact>
    Public Sub AlMostrarse_AvisaDeActualizacionesYElDiaDelAniversarioLoHaceUnaSolaVez()
        Preparar()
        ' An installation date exactly 365 days back makes today the anniversary.
        Sql("insert into licencia (clave, fecha_instalacion) values ('', '" & Date.Today.AddDays(-365).ToString("yyyy-MM-dd") & "')")
        Using p = Principal()
            ' TrasCargar supplies the helper object that the startup checks in Shown use.
            TrasCargar(p)
            Assert.Equal({"Actualizaciones.frmAviso", "Inicio.frmAvisoActualizacion"}, Tipos(Atendiendo(Sub() Mostrar(p))))
            ' A personal_gt row for this machine marks the anniversary notice as already shown, so
            ' the second Shown below brings only the update notice.
            Assert.Equal(1L, Sql("select count(*) from personal_gt where codUsuario = " & DatabaseHelper.BackupFileName))
            Assert.Equal({"Actualizaciones.frmAviso"}, Tipos(Atendiendo(Sub() Mostrar(p))))
            Assert.False(p.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AvisoDeAniversario_OtroDiaSeVuelveAArmarYActualizarCierraLaVentana()
        Preparar()
        ' The row starts out present, as if the notice had already been shown before.
        Sql("insert into personal_gt (codUsuario) values (" & DatabaseHelper.BackupFileName & ")")
        Sql("insert into licencia (clave, fecha_instalacion) values ('', '" & Date.Today.AddDays(-364).ToString("yyyy-MM-dd") & "')")
        Using p = Principal()
            TrasCargar(p)
            Assert.Equal({"Actualizaciones.frmAviso"}, Tipos(Atendiendo(Sub() Mostrar(p))))
            ' On a day that is not the anniversary (364 days), the show sets f_Hasta_F_Inicio to
            ' 1, which arms the notice again.
            Assert.Equal(1L, Sql("select f_Hasta_F_Inicio from personal_gt"))
            Sql("update licencia set fecha_instalacion = '" & Date.Today.AddDays(-365).ToString("yyyy-MM-dd") & "'")
            ' Once the date is moved to the anniversary, the notice comes back, and clicking its
            ' update button closes the main window.
            Dim vistos = Atendiendo(Sub() Mostrar(p), GetType(Inicio.frmAvisoActualizacion), Sub(f) Clic(Campo(f, "_cmdActualizar")))
            Assert.Equal({"Actualizaciones.frmAviso", "Inicio.frmAvisoActualizacion"}, Tipos(vistos))
            Assert.True(p.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AvisoDeActualizacionesAceptado_CierraLaVentanaYMuestraElAvisoDeLicenciaDeDemostracion()
        Preparar()
        ' A type 1 licence installed 100 days ago and expiring in 30 days.
        Sql("insert into licencia (clave, tipo_licencia, fecha_instalacion, fecha_caducidad) values ('', 1, '" & Date.Today.AddDays(-100).ToString("yyyy-MM-dd") & "', '" & Date.Today.AddDays(30).ToString("yyyy-MM-dd") & "')")
        Using p = Principal()
            TrasCargar(p)
            ' Accepting the update notice brings up the demo notice about invoices, and the main
            ' window closes.
            Dim vistos = Atendiendo(Sub() Mostrar(p), GetType(Actualizaciones.frmAviso), Sub(f) f.DialogResult = DialogResult.OK)
            Assert.Equal({"Actualizaciones.frmAviso", "Avisos.frmAviso"}, Tipos(vistos))
            Assert.Contains("Tus facturas", vistos(1))
            Assert.True(p.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AvisoDeCertificado_UnCertificadoTicketBaiQueCaducaEnDiezDiasSeAvisa()
        Preparar()
        ' Un certificado propio (con su clave) que caduca dentro de diez días.
        Dim fichero As String = IO.Path.GetTempFileName()
        ' A self-signed certificate on a 1024-bit RSA key, valid from yesterday to ten days ahead,
        ' saved as a PFX file whose password matches the clave column below.
        Using rsa As New Security.Cryptography.RSACryptoServiceProvider(1024)
            Dim certificado As New Mono.Security.X509.X509CertificateBuilder(3) With {.SerialNumber = {1}, .IssuerName = "CN=Prueba", .SubjectName = "CN=Prueba",
                .NotBefore = Date.Today.AddDays(-1), .NotAfter = Date.Today.AddDays(10), .SubjectPublicKey = rsa}
            Dim pfx As New Mono.Security.X509.PKCS12 With {.Password = "clave"}
            pfx.AddCertificate(New Mono.Security.X509.X509Certificate(certificado.Sign(rsa)))
            pfx.SaveToFile(fichero)
        End Using
        ' TicketBAI activado como en Salir_OfreceLosEnviosPendientesYCierraLaVentanaPrincipal.
        Sql("insert into paramvariables (nombrevariable, valorsino) values ('ACTIVADO_TICKETBAI', '')")
        Sql("insert into certificados_facturacion (sistema, fichero, clave) values ('TicketBai', '" & fichero & "', 'clave')")
        Using p = Principal()
            TrasCargar(p)
            p.TieneActivadoTicketbai()
            ' Contains is used because other startup notices can appear alongside the certificate
            ' warning.
            Assert.Contains("FacturacionElectronicaPV.frmAvisoCertificado", Tipos(Atendiendo(Sub() Mostrar(p))))
        End Using
        ' Removes the temporary PFX file.
        IO.File.Delete(fichero)
    End Sub

    ' --- Ayudas ---

    ''' <summary>
    ''' La ventana principal tras la licencia, con la marquesina de imágenes parada: el diseñador la
    ''' deja en marcha y su primer tic toma un intervalo oculto 0, que falla dentro de cualquier
    ''' ventana modal abierta en ese momento (MarquesinaDeImagenes_ElPrimerTicFalla…). La ventana
    ''' no tiene Dispose propio que libere sus temporizadores (_components): se liberan con ella.
    ''' </summary>
    Private Function Principal() As Inicio.frm_Principal
        Dim p = TrasLicencia.Principal()
        CType(Campo(p, "_tmrMovMarquesina"), Timer).Enabled = False
        ' The form has no Dispose override of its own, so this handler releases the component
        ' container holding its timers when the form is disposed.
        AddHandler p.Disposed, Sub() CType(Campo(p, "_components"), IDisposable).Dispose()
        Return p
    End Function

    ''' <summary>ConDialogos anotando el tipo completo de cada ventana modal.</summary>
    Private Function Atendiendo(ByVal accion As Action, Optional ByVal tipo As Type = Nothing, Optional ByVal usuario As Action(Of Form) = Nothing) As List(Of String)
        ' Cancel is passed as the default answer, and nombreCompleto makes each entry start with
        ' the full type name.
        Return ConDialogos(accion, DialogResult.Cancel, tipo, usuario, nombreCompleto:=True)
    End Function

    Private Sub Lanzar(ByVal ventana As Form, ByVal metodo As String)
        ' Calls a protected Form method by name with EventArgs.Empty, raising the event as if the
        ' framework had done so; it only fits On methods that take a single EventArgs.
        GetType(Form).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ventana, {EventArgs.Empty})
    End Sub

    ''' <summary>Lanza el evento Shown (RunStartupChecks) sin pasar por Load.</summary>
    Private Sub Mostrar(ByVal p As Inicio.frm_Principal)
        ' Can be called several times; each call runs the startup checks again, as the anniversary
        ' tests do.
        Lanzar(p, "OnShown")
    End Sub

    ''' <summary>
    ''' Load, que las pruebas no ejecutan (su código diario cierra la ventana), crea _utilities en su
    ''' primera línea; los avisos de Shown lo usan. Se crea igual aquí.
    ''' </summary>
    Private Sub TrasCargar(ByVal p As Inicio.frm_Principal)
        ' The helper gets the window's own database object, the backup directory and file name,
        ' string table entry 732 and the program folder, matching the TPV tests except that those
        ' pass StartupPath.
        GetType(Inicio.frm_Principal).GetField("_utilities", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(p,
            New Utilidades.Utilidades1(CType(Campo(p, "_database"), Utilidades.ConexionBD), DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, StringTable.ReadPrefixedString(732), DatabaseHelper.AppDirectory))
    End Sub

End Class

Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports AccessDatabase

''' <summary>
''' Exercises the registration form, the support request form, the presentation form, the message
''' notice and the barcode font installer through their private controls and fields. The builders
''' below pass the same arguments the program's own callers use, read from DatabaseHelper, so
''' Preparar must run before them. Clicks, focus and timer ticks are raised by reflection.
''' ConDialogos catches modal windows, answers them and records their type and text, and most
''' assertions check that record. Several tests fix current exceptions and missing files as the
''' expected outcome.
''' </summary>
Public Class RegistroTests

    ''' <summary>
    ''' A new instance on each call, so every form gets its own resizer built from the connection
    ''' and backup settings Preparar left in DatabaseHelper.
    ''' </summary>
    Private Shared Function Redimensionador() As Utilidades.Redimensionar
        Return New Utilidades.Redimensionar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
    End Function

    ''' <summary>El registro como lo abre frm_PrincipalTPV (cmdActivarLicencia).</summary>
    Private Shared Function NuevoRegistro() As Inicio.frm_RegistroAZ
        ' DatabaseHelper fields are read when this runs, so calling it before Preparar would pass
        ' a closed or stale connection.
        Return New Inicio.frm_RegistroAZ(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, DatabaseHelper.MachineIdPart3, Redimensionador(), "", True)
    End Function

    ''' <summary>La solicitud de soporte como la abren frm_Principal y frm_RegistroAZ.</summary>
    Private Shared Function NuevaSolicitud() As Inicio.frmSolicitar
        Return New Inicio.frmSolicitar(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, Redimensionador(), "", "")
    End Function

    ''' <summary>Lanza el evento GotFocus de un control como cuando el usuario entra en él.</summary>
    Private Shared Sub Enfocar(ByVal control As Control)
        ' OnGotFocus is looked up on the Control base type, so it works for any control and runs
        ' the form's own GotFocus handlers.
        GetType(Control).GetMethod("OnGotFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Private Shared Function Caja(ByVal formulario As Form, ByVal nombre As String) As TextBox
        ' Controls are read from their backing fields, named with a leading underscore:
        ' "FirstPart" becomes "_FirstPart". CType throws if the field holds something other than a
        ' TextBox.
        Return CType(Campo(formulario, "_" & nombre), TextBox)
    End Function

#Region "frm_RegistroAZ"

    <Fact>
    Public Sub CasillasDeLaClave_PasanAMayusculasConElCursorAlFinal()
        ' "TPV" goes into TPV_Manterimiento before the identifiers are read and the connection is
        ' opened.
        Preparar("TPV")
        Using registro As Inicio.frm_RegistroAZ = NuevoRegistro()
            For Each nombre As String In {"FirstPart", "SecondPart", "ThirdPart", "FourthPart", "FifthPart"}
                Dim casilla As TextBox = Caja(registro, nombre)
                ' Setting Text fires the form's change handler, which turns "ab1c" into "AB1C" and
                ' leaves the cursor at position 4, after the last character.
                casilla.Text = "ab1c"
                Assert.Equal("AB1C", casilla.Text)
                Assert.Equal(4, casilla.SelectionStart)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ComprobarClave_RechazaLasClavesMalFormadasOPasadasYNoHaceNadaMas()
        Preparar("TPV")
        Using registro As Inicio.frm_RegistroAZ = NuevoRegistro()
            ' The private check is called directly with three keys: letters in the first group,
            ' digits in the first group, and too few groups.
            Dim comprobar As MethodInfo = GetType(Inicio.frm_RegistroAZ).GetMethod("IsLicenseValid", BindingFlags.NonPublic Or BindingFlags.Instance)
            Assert.False(CBool(comprobar.Invoke(registro, {"ABCDEFGH-1-2-3-4"})))
            Assert.False(CBool(comprobar.Invoke(registro, {"01010020-1-2-3-4"})))
            Assert.False(CBool(comprobar.Invoke(registro, {"AB-1"})))
            Caja(registro, "FirstPart").Text = "ABCDEFGH"
            Caja(registro, "SecondPart").Text = "1"
            ' With only two groups filled in, the register click shows no window, the access level
            ' stays 1 and the form does not close.
            Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(registro, "_cmdRegistrar")))
            Assert.Empty(vistos)
            Assert.Equal(1, CInt(Campo(registro, "_accessLevel")))
            Assert.Equal(DialogResult.None, registro.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub BotonesDelRegistro_AbrenSoporteContraseñaCondicionesYAvisanSinManual()
        Preparar("TPV")
        Using registro As Inicio.frm_RegistroAZ = NuevoRegistro()
            ' La solicitud de soporte se abre y su Load se detiene en otro Replace de un texto oculto.
            Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(registro, "_cmdSolicitar")))
            ' The trapped error is recorded first and the support form second, because the error
            ' is raised while that form is still loading.
            Assert.Equal(2, vistos.Count)
            Assert.StartsWith("Error: String cannot be of zero length.", vistos(0))
            Assert.StartsWith("frmSolicitar:", vistos(1))
            Assert.Equal(DialogResult.None, registro.DialogResult)
            ' Assert.Single fails if the click opens no window or more than one.
            Assert.StartsWith("frm_Pwd:", Assert.Single(ConDialogos(Sub() Clic(Campo(registro, "_ImagenTitulo")))))
            ' La base de datos no es de ADMINISTRACION: condiciones de la clínica.
            Assert.StartsWith("frmPrincipal: CondicionesUso.frmPrincipal", Assert.Single(ConDialogos(Sub() Clic(Campo(registro, "_cmdCondiciones")))))
            ' The manual is missing, so the help button shows a message box instead of opening a
            ' file.
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "License_Keys.pdf")))
            Assert.StartsWith("MessageBoxForm: VisualTools", Assert.Single(ConDialogos(Sub() Clic(Campo(registro, "_cmdAyuda")))))
        End Using
    End Sub

#End Region

#Region "frmSolicitar"

    <Fact>
    Public Sub TecladoEnPantalla_EscribeEnLaUltimaCasillaEnfocada()
        ' Without an argument, TPV_Manterimiento is set to the empty string.
        Preparar()
        Using solicitud As Inicio.frmSolicitar = NuevaSolicitud()
            Dim nombre As TextBox = Caja(solicitud, "txtNombre")
            Dim correo As TextBox = Caja(solicitud, "txtEmail")
            ' No box has focus yet, so the key press is ignored.
            Clic(Campo(solicitud, "_Button25"))
            Assert.Equal("", nombre.Text)
            Enfocar(nombre)
            ' Entering a box turns it yellow and makes it the target of the on-screen keys. The
            ' next three keys type "R1&" into it.
            Assert.Equal(Color.Yellow, nombre.BackColor)
            Clic(Campo(solicitud, "_Button25"))
            Clic(Campo(solicitud, "_DigitButton1"))
            Clic(Campo(solicitud, "_Button24"))
            Assert.Equal("R1&", nombre.Text)
            ' Moving the focus changes only the target. The name box keeps its text.
            Enfocar(correo)
            Clic(Campo(solicitud, "_Button13"))
            Assert.Equal("E", correo.Text)
            Assert.Equal("R1&", nombre.Text)
            Clic(Campo(solicitud, "_ClearEntryButton"))
            Assert.Equal("", correo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnviarSolicitud_RechazaNombreYCorreoVaciosYSeDetieneAntesDeAnotarLaLlamada()
        Preparar()
        ' The key is BackupDirectory followed by MachineIdPart3. The unread row inserted here lets
        ' the test show that the failed send leaves it alone.
        Dim dni As String = DatabaseHelper.BackupDirectory & DatabaseHelper.MachineIdPart3
        Sql("insert into LlamadasSAT (DNI, ENVIADO, Leido) values ('" & dni & "', 'NO', 0)")
        Using solicitud As Inicio.frmSolicitar = NuevaSolicitud()
            Dim enviar As Object = Campo(solicitud, "_cmdEnvio")
            ' An empty name, and then an empty email, each produce a single message box and keep
            ' the form open.
            Assert.StartsWith("MessageBoxForm:", Assert.Single(ConDialogos(Sub() Clic(enviar))))
            Caja(solicitud, "txtNombre").Text = "Ana Ruiz"
            Assert.StartsWith("MessageBoxForm:", Assert.Single(ConDialogos(Sub() Clic(enviar))))
            Assert.Equal(DialogResult.None, solicitud.DialogResult)
            ' Con un correo, la búsqueda de la arroba empieza en una posición oculta (0): InStr la rechaza.
            Caja(solicitud, "txtEmail").Text = "ana@correo.es"
            ' The click goes through reflection, so the form's exception arrives wrapped. The
            ' inner ArgumentException names the InStr parameter "Start".
            Dim fallo As Exception = Assert.Throws(Of TargetInvocationException)(Sub() Clic(enviar)).InnerException
            Assert.Equal("Start", Assert.IsType(Of ArgumentException)(fallo).ParamName)
            ' El envío mismo se detiene al componer el correo (Replace de un texto oculto), antes del registro.
            Assert.Throws(Of ArgumentException)(Sub() solicitud.Enviar())
            ' The earlier row is still the only unread one, and nothing has been moved to the
            ' answered table.
            Assert.Equal(1L, Sql("select count(*) from LlamadasSAT where Leido = 0"))
            Assert.Equal(0L, Sql("select count(*) from LLamadasSAT_Contestadas"))
        End Using
    End Sub

    <Fact>
    Public Sub DiscoClonado_SeExportaADocumentosConUnAviso()
        Preparar()
        ' Preparar created the documentos folder. Deleting the file first proves that this click
        ' wrote it, and deleting it again afterwards leaves the folder as it was found.
        Dim fichero As String = Path.Combine(Application.StartupPath, "documentos", "_IDDisco.txt")
        File.Delete(fichero)
        Using solicitud As Inicio.frmSolicitar = NuevaSolicitud()
            Clic(Campo(solicitud, "_Label1"))
            Caja(solicitud, "txtDiscoClonado").Text = "WD-123ñ"
            Dim vistos As List(Of String) = ConDialogos(Sub() Clic(Campo(solicitud, "_btnDiscoClonado")))
            Assert.StartsWith("MessageBoxForm:", Assert.Single(vistos))
            ' The file holds exactly the typed text, including the ñ.
            Assert.Equal("WD-123ñ", File.ReadAllText(fichero))
        End Using
        File.Delete(fichero)
    End Sub

#End Region

#Region "frm_Presentacion"

    <Fact>
    Public Sub Presentacion_NoSePuedeConstruirPorLosTamañosOcultos()
        Preparar()
        ' The stack trace checks confirm that the failure comes from a Font constructor inside
        ' InitializeComponent and not from later code.
        Dim fallo As ArgumentException = Assert.Throws(Of ArgumentException)(Function() New Inicio.frm_Presentacion(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName))
        Assert.Contains("System.Drawing.Font..ctor", fallo.StackTrace)
        Assert.Contains("frm_Presentacion.InitializeComponent", fallo.StackTrace)
    End Sub

#End Region

#Region "frmReport e InstaladorFuenteUsuario"

    <Fact>
    Public Sub AvisoDeMensajes_MuestraElProgramaParpadeaYSinFicheroNoPasaAlSiguiente()
        ' The notice needs no database, so Preparar is not called.
        Using aviso As New Inicio.frmReport
            aviso.Show()
            ' El nombre del programa no lleva Caja ni Presupuesto; el del tipo de programa es oculto.
            Assert.Equal("Presupuesto - ", CType(Campo(aviso, "_lblNomPrograma"), Label).Text)
            Dim etiqueta As Label = CType(Campo(aviso, "_Label2"), Label)
            ' Tic calls OnTick directly, without waiting for the timer. Two ticks make the label
            ' red and then give it back Label8's colour.
            Tic(CType(Campo(aviso, "_tmrResalto"), Timer))
            Assert.Equal(Color.Red, etiqueta.ForeColor)
            Tic(CType(Campo(aviso, "_tmrResalto"), Timer))
            Assert.Equal(CType(Campo(aviso, "_Label8"), Label).ForeColor, etiqueta.ForeColor)
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Mensajes.txt")))
            ' With Mensajes.txt absent, the click fails with a Win32Exception, and the notice
            ' stays open without being disposed.
            Dim fallo As Exception = Assert.Throws(Of TargetInvocationException)(Sub() Clic(Campo(aviso, "_Button3"))).InnerException
            Assert.IsType(Of Win32Exception)(fallo)
            Assert.False(aviso.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub InstaladorDeFuente_SinElFicheroDeLaFuenteFallaYLaFuenteNoEstaDisponible()
        ' El nombre del fichero de la fuente es oculto: el origen es la propia carpeta de instalación.
        Dim fallo As FileNotFoundException = Assert.Throws(Of FileNotFoundException)(Sub() Inicio.InstaladorFuenteUsuario.InstalarFuenteCodigoBarrasSilenciosa(Application.StartupPath))
        ' The exception message is the installation folder path itself.
        Assert.Equal(Application.StartupPath, fallo.Message)
        ' After the failed install, the font is still reported as unavailable.
        Assert.False(Inicio.InstaladorFuenteUsuario.FuenteCodigoBarrasDisponible())
    End Sub

#End Region

End Class

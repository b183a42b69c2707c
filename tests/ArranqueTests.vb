Imports System.IO
Imports AccessDatabase

''' <summary>
''' Each test runs the program's start-up steps and checks the rows, files and forms they leave
''' behind. Most tests first call Preparar, passing the program type when it is not the default.
''' Private controls and timers are reached through Campo with their field names.
''' </summary>
Public Class ArranqueTests

    <Fact>
    Public Sub ArranqueClinica_AbreLaBaseYElSplashRegistraLaPrimeraEjecucion()
        Preparar()
        ' Esta es la única instancia del programa: el arranque sigue.
        Assert.False(DatabaseHelper.IsAlreadyRunning())
        ' El indicador de éxito de CanOpenConnection es un valor oculto: el arranque real muestra frmAccesEngine.
        Assert.False(DatabaseHelper.CanOpenConnection())
        ' Las tareas de inicio se detienen en CheckUpdateRequired: Replace recibe un inicio 0 oculto.
        Assert.Throws(Of ArgumentException)(Sub() DatabaseHelper.TareasInicio())
        ' Un usuario sin operador cuenta como el operador 0.
        Sql("update usuarios set operador_id = null")
        Dim splash As Form = DatabaseHelper.CrearSplash()
        Assert.IsType(Of Inicio.frm_Splash)(splash)
        splash.Show()
        ' The key is BackupDirectory and BackupFileName joined with no separator added. After the
        ' first Show there must be exactly one actualizaciones row under this key, and its mac_id
        ' must be "1".
        Dim clave As String = DatabaseHelper.BackupDirectory & DatabaseHelper.BackupFileName
        Assert.Equal(1L, Sql("select count(*) from actualizaciones where disco_num = '" & clave & "'"))
        Assert.Equal("1", Sql("select mac_id from actualizaciones"))
        CType(splash, Inicio.frm_Splash).cerrar()
        ' A second splash is shown and closed. The table must still hold one row, so a repeated
        ' start does not add another.
        splash = DatabaseHelper.CrearSplash()
        splash.Show()
        CType(splash, Inicio.frm_Splash).cerrar()
        Assert.Equal(1L, Sql("select count(*) from actualizaciones"))
        ' In every test that builds the main window, TrasLicencia.Saltar is called before
        ' CrearPrincipal.
        TrasLicencia.Saltar()
        ' The ALTA_DIRECTA check below reads its value from a CODIGO_WEB table that holds only
        ' this row.
        Sql("insert into CODIGO_WEB (SECCION_BILDERBERG) values ('')")
        Using principal As Form = DatabaseHelper.CrearPrincipal()
            ' The marquee timer is switched off so that it does not tick while the rest of the
            ' test runs.
            CType(Campo(principal, "_tmrMovMarquesina"), Timer).Enabled = False
            Assert.IsType(Of Inicio.frm_Principal)(principal)
            ' El tipo del programa, sin rótulo propio, queda anotado tal cual.
            Assert.Equal("Caja_TPV", Sql("select ALTA_DIRECTA from CODIGO_WEB"))
            ' The components container is disposed explicitly, and the Using block then disposes
            ' the form itself.
            CType(Campo(principal, "_components"), IDisposable).Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ArranqueTPV_MuestraElSplashTPV()
        ' The "TPV" program type selects frm_SplashTPV, whose _Label1 shows the type text. It also
        ' selects frm_PrincipalTPV as the main window.
        Preparar("TPV")
        Dim splash As Form = DatabaseHelper.CrearSplash()
        Assert.IsType(Of Inicio.frm_SplashTPV)(splash)
        splash.Show()
        Assert.Equal("TPV", CType(Campo(splash, "_Label1"), Label).Text)
        CType(splash, Inicio.frm_SplashTPV).cerrar()
        ' For both the TPV and PELLARIX splashes, cerrar leaves the form disposed.
        Assert.True(splash.IsDisposed)
        TrasLicencia.Saltar()
        Using principal As Form = DatabaseHelper.CrearPrincipal()
            Assert.IsType(Of Inicio.frm_PrincipalTPV)(principal)
            ' Con la fila de licencia del programa, el código diario sigue sin pasar: Load cierra la ventana.
            ' (el resto de Load sigue y se detiene en un Replace de un texto oculto).
            Sql("insert into licencia (clave, tipo_licencia) values ('', 10)")
            ' ConDialogos must return a single entry, and it must begin with the message .NET
            ' gives when String.Replace receives an empty string. After that dialog the window
            ' must be disposed.
            Assert.StartsWith("Error: String cannot be of zero length.", Assert.Single(ConDialogos(Sub() principal.Show())))
            Assert.True(principal.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ArranquePellarix_MuestraElSplashPellarix()
        ' The lower-case "pellarix" still selects frm_SplashPELLARIX. Its main window is the same
        ' frm_PrincipalTPV as for "TPV".
        Preparar("pellarix")
        Dim splash As Form = DatabaseHelper.CrearSplash()
        Assert.IsType(Of Inicio.frm_SplashPELLARIX)(splash)
        splash.Show()
        CType(splash, Inicio.frm_SplashPELLARIX).cerrar()
        Assert.True(splash.IsDisposed)
        TrasLicencia.Saltar()
        Using principal As Form = DatabaseHelper.CrearPrincipal()
            Assert.IsType(Of Inicio.frm_PrincipalTPV)(principal)
        End Using
    End Sub

    <Fact>
    Public Sub SplashSoloAbrir_SinConexionSeMuestraYMueveLaMarquesina()
        ' Without Preparar, a splash built with True still shows, and ConDialogos sees no dialog.
        Using pellarix As New Inicio.frm_SplashPELLARIX(True)
            Assert.Empty(ConDialogos(Sub() pellarix.Show()))
        End Using
        Using splash As New Inicio.frm_Splash(True)
            splash.Show()
            Dim imagen As PictureBox = Campo(splash, "_picSplash1")
            Dim antes As Integer = imagen.Top
            ' One tick moves _picSplash1 by exactly one pixel. The move may be up or down, so only
            ' its absolute size is compared.
            Tic(Campo(splash, "_tmrMovImagenes"))
            Assert.Equal(1, Math.Abs(imagen.Top - antes))
        End Using
    End Sub

    <Fact>
    Public Sub SinBaseDeDatosInicial_NoSePuedeAbrirYElAvisoDelMotorParpadea()
        Preparar()
        ' The connection is closed before the file is deleted. CanOpenConnection must then fail,
        ' and the file must still be missing afterwards.
        DatabaseHelper.Connection.Close()
        File.Delete(RutaBaseDatos)
        Assert.False(DatabaseHelper.CanOpenConnection())
        Assert.False(File.Exists(RutaBaseDatos))
        Using aviso As New Inicio.frmAccesEngine
            aviso.Show()
            Dim etiqueta As Label = CType(Campo(aviso, "_Label3"), Label)
            Dim antes As Color = etiqueta.ForeColor
            Tic(CType(Campo(aviso, "_tmrResalto"), Timer))
            ' If _Label3 was not red, the first tick turns it red; if it was red, the tick gives
            ' it _Label8's colour. The second tick restores the starting colour, so the label
            ' alternates between two colours.
            Assert.Equal(If(antes = Color.Red, CType(Campo(aviso, "_Label8"), Label).ForeColor, Color.Red), etiqueta.ForeColor)
            Tic(CType(Campo(aviso, "_tmrResalto"), Timer))
            Assert.Equal(antes, etiqueta.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub BaseDatosConfiguradaQueNoExiste_AvisaYAbreElAvisoDeConexion()
        Preparar()
        ' The configured BaseDatos path points to no file. Conectar must show two dialogs, and the
        ' second is the connection notice, which quotes the missing path.
        Sql("insert into datos (nombre, valor) values ('BaseDatos', '/no/existe/Caja.accdb')")
        Dim vistos As List(Of String) = ConDialogos(Sub() DatabaseHelper.Conectar())
        Assert.Equal(2, vistos.Count)
        Assert.StartsWith("frm_AvisoConexion:", vistos(1))
        Assert.Contains("/no/existe/Caja.accdb", vistos(1))
        ' "Crear conexión" pide el fichero; sin elegir ninguno el aviso sigue abierto.
        Using aviso As New Inicio.frm_AvisoConexion(DatabaseHelper.Connection.ConnectionString)
            aviso.Show()
            vistos = ConDialogos(Sub() Clic(Campo(aviso, "_cmdCrearConexion")))
            Assert.Single(vistos)
            Assert.Equal(DialogResult.None, aviso.DialogResult)
            Assert.False(aviso.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub BaseDatosQueNoExisteEnMantenimiento_AbreElAvisoDeConexionTPV()
        ' With the program type spelled "Manterimiento", the second dialog shown by Conectar is
        ' the TPV connection notice instead of frm_AvisoConexion.
        Preparar("Manterimiento")
        Sql("insert into datos (nombre, valor) values ('BaseDatos', '/no/existe/Caja.accdb')")
        Dim vistos As List(Of String) = ConDialogos(Sub() DatabaseHelper.Conectar())
        Assert.StartsWith("frm_AvisoConexionTPV:", vistos(1))
    End Sub

    <Fact>
    Public Sub CopiaDeSeguridad_CopiaElFicheroDeLaBaseDeDatos()
        Preparar()
        ' Old backups are deleted first, so exactly one file can match afterwards. That file is
        ' named after the database file and the program type and ends in .bak.
        For Each viejo As String In Directory.GetFiles(Application.StartupPath, "Caja_TPV.accdb.*.bak")
            File.Delete(viejo)
        Next
        Dim copia As New Inicio.CopiaSeguridad(DatabaseHelper.Connection, "Caja_TPV")
        copia.HacerCopiaSeguridad()
        Dim copias As String() = Directory.GetFiles(Application.StartupPath, "Caja_TPV.accdb.Caja_TPV_*.bak")
        Assert.Single(copias)
        ' The backup must be a byte-for-byte copy of the database file.
        Assert.Equal(File.ReadAllBytes(RutaBaseDatos), File.ReadAllBytes(copias(0)))
    End Sub

    <Fact>
    Public Sub MarcaDeInstalacion_SoloConLaEtiquetaDeEstaVersion()
        Preparar()
        ' Every file whose name contains ".txt" is removed, so the final count sees only files
        ' made by this test.
        For Each viejo As String In Directory.GetFiles(Application.StartupPath, "*.txt*")
            File.Delete(viejo)
        Next
        ' Sin fila de instalación, la marca se escribe junto al aviso que ya existe.
        File.WriteAllText(Path.Combine(Application.StartupPath, "aviso_txt_.txt"), "")
        DatabaseHelper.LoadInstallLog()
        DatabaseHelper.WriteInstallMarker()
        ' The SIS_Instalacion row tagged 'otra' makes LoadInstallLog report an install with the
        ' tag "otra". The DB_Instalacion row added next changes the tag to NumeroInstalacion.
        Sql("insert into actualizacion_logs values (1, null, 'SIS_Instalacion', 'otra')")
        DatabaseHelper.LoadInstallLog()
        Assert.True(DatabaseHelper.InstallLogged)
        Assert.Equal("otra", DatabaseHelper.InstallTag)
        Sql("insert into actualizacion_logs values (2, null, 'DB_Instalacion', '" & DatabaseHelper.NumeroInstalacion & "')")
        DatabaseHelper.LoadInstallLog()
        Assert.Equal(DatabaseHelper.NumeroInstalacion, DatabaseHelper.InstallTag)
        ' Con la etiqueta de esta versión y un solo .txt en la carpeta, también.
        DatabaseHelper.WriteInstallMarker()
        ' Two names must match: aviso_txt_, then either nothing or NumeroInstalacion, then ".txt"
        ' and six digits twice, with nothing after. An example is aviso_txt_.txt123456.txt654321.
        Assert.Equal(2, Directory.GetFiles(Application.StartupPath, "aviso_txt_*").Count(
                     Function(f) Text.RegularExpressions.Regex.IsMatch(Path.GetFileName(f), "^aviso_txt_(|" & DatabaseHelper.NumeroInstalacion & ")\.txt\d{6}\.txt\d{6}\z")))
    End Sub

End Class

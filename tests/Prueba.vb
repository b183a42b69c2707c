Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports AccessDatabase

''' <summary>
''' Deja el programa como lo deja su arranque: una base de datos nueva hecha con el esquema, en la
''' carpeta donde el programa la busca, abierta con las mismas rutinas que usa Sub Main.
''' </summary>
Friend Module Prueba

    Friend ReadOnly Property RutaBaseDatos As String
        Get
            Return Path.Combine(Application.StartupPath, "Caja_TPV.accdb")
        End Get
    End Property

    Friend Sub Preparar(Optional ByVal palabra As String = "")
        If DatabaseHelper.Connection IsNot Nothing Then DatabaseHelper.Connection.Close()
        SqliteConnection.ClearAllPools()
        Dim compilado As String = Path.GetDirectoryName(New Uri(GetType(Prueba).Assembly.CodeBase).LocalPath)
        File.Copy(Path.Combine(compilado, "Caja_TPV.accdb"), RutaBaseDatos, True)
        ' Las carpetas que la compilación deja junto al programa.
        If Directory.Exists(Path.Combine(compilado, "documentos")) Then Directory.CreateDirectory(Path.Combine(Application.StartupPath, "documentos"))
        GetType(DatabaseHelper).GetField("ConnectionString", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, New Inicio.DatosIniciales().conexion)
        DatabaseHelper.TPV_Manterimiento = palabra
        DatabaseHelper.LeerIdentificadores()
        DatabaseHelper.Conectar()
    End Sub

    ''' <summary>Ejecuta SQL directamente sobre el fichero de la base de datos.</summary>
    Friend Function Sql(ByVal texto As String) As Object
        Using conexion As New SqliteConnection("Data Source=" & RutaBaseDatos)
            conexion.Open()
            Using comando As New SqliteCommand(texto, conexion)
                Return comando.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>ConDialogos en el que el selector de ficheros elige la ruta dada y pulsa Abrir, como el usuario.</summary>
    Friend Function EligiendoFichero(ByVal accion As Action, ByVal ruta As String) As List(Of String)
        Return ConDialogos(accion, DialogResult.Cancel, GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic),
                           Sub(selector)
                               selector.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = ruta
                               Clic(selector.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open"))
                           End Sub)
    End Function

    ''' <summary>Lanza el evento Click de un control como lo hace un clic del usuario.</summary>
    Friend Sub Clic(ByVal control As Object)
        control.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Friend Sub Tic(ByVal temporizador As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(temporizador, {EventArgs.Empty})
    End Sub

    Friend Function Textos(ByVal control As Control) As String
        Return String.Join(" ", control.Controls.Cast(Of Control)().Select(Function(c) c.Text & " " & Textos(c)))
    End Function

    Friend Function Campo(ByVal objeto As Object, ByVal nombre As String) As Object
        Dim tipo As Type = objeto.GetType()
        Do
            Dim f As FieldInfo = tipo.GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(objeto)
            tipo = tipo.BaseType
        Loop
    End Function

    ''' <summary>
    ''' Ejecuta una acción que abre ventanas modales; cada una que aparece se anota (tipo y texto) y se
    ''' cierra con la respuesta dada, como haría el usuario. Las del tipo dado las contesta "usuario";
    ''' con nombreCompleto se anota el tipo con su espacio de nombres.
    ''' </summary>
    Friend Function ConDialogos(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Cancel,
                                Optional ByVal tipo As Type = Nothing, Optional ByVal usuario As Action(Of Form) = Nothing,
                                Optional ByVal nombreCompleto As Boolean = False) As List(Of String)
        Dim vistos As New List(Of String)
        Dim previos As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso previos.Add(f) Then
                                           vistos.Add(If(nombreCompleto, f.GetType().FullName, f.GetType().Name) & ": " & f.Text & " " & Textos(f))
                                           If tipo IsNot Nothing AndAlso tipo.IsInstanceOfType(f) Then usuario(f) Else f.DialogResult = respuesta
                                       End If
                                   Next
                               End Sub
        ' Un error dentro de una ventana modal se anota como lo vería el usuario, sin dejar rota la
        ' ventana para las pruebas siguientes.
        Dim errores As Threading.ThreadExceptionEventHandler = Sub(o, e) vistos.Add("Error: " & e.Exception.Message)
        AddHandler Application.ThreadException, errores
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
            RemoveHandler Application.ThreadException, errores
        End Try
        Return vistos
    End Function

    ''' <summary>
    ''' Tipos de las ventanas que abre un clic en un botón de la ventana: las modales (contestadas con
    ''' respuesta) y después las no modales (que se cierran).
    ''' </summary>
    Friend Function Abre(ByVal ventana As Form, ByVal boton As String, Optional ByVal respuesta As DialogResult = DialogResult.Cancel) As String()
        Dim antes As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim modales = Tipos(ConDialogos(Sub() Clic(Campo(ventana, boton)), respuesta, nombreCompleto:=True))
        Dim nuevas = Application.OpenForms.Cast(Of Form)().Where(Function(f) Not antes.Contains(f)).ToList()
        nuevas.ForEach(Sub(f) f.Close())
        Return modales.Concat(nuevas.Select(Function(f) f.GetType().FullName)).ToArray()
    End Function

    ''' <summary>Los tipos de las ventanas que anotó ConDialogos (lo anotado antes de ": ").</summary>
    Friend Function Tipos(ByVal vistos As List(Of String)) As String()
        Return vistos.Select(Function(v) v.Substring(0, v.IndexOf(":"c))).ToArray()
    End Function

    ''' <summary>
    ''' Lo que el código pidió a Visible: las ventanas de las pruebas no se muestran, así que Visible
    ''' responde False en todos sus controles (campo propio de Mono, is_visible).
    ''' </summary>
    Friend Function Marcado(ByVal control As Object) As Boolean
        Return CBool(Campo(control, "is_visible"))
    End Function

End Module

''' <summary>
''' Las pruebas de las ventanas principales empiezan detrás de la comprobación de licencia del
''' constructor (LicenseChecker.CheckLicense), que sigue en vigor en el programa.
''' </summary>
Friend Module TrasLicencia
    Private _hecho As Boolean

    Friend Function Principal() As Inicio.frm_Principal
        Saltar()
        Return New Inicio.frm_Principal()
    End Function

    Friend Function PrincipalTPV() As Inicio.frm_PrincipalTPV
        Saltar()
        Return New Inicio.frm_PrincipalTPV()
    End Function

    Friend Sub Saltar()
        If _hecho Then Return
        Dim harmony As New HarmonyLib.Harmony("pruebas.traslicencia")
        harmony.Patch(GetType(LicenseChecker).GetMethod("CheckLicense", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance),
                      prefix:=New HarmonyLib.HarmonyMethod(GetType(TrasLicencia).GetMethod("NoComprobar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)))
        _hecho = True
    End Sub

    Private Function NoComprobar() As Boolean
        Return False
    End Function
End Module

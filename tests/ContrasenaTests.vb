Imports System.Reflection
Imports AccessDatabase

''' <summary>
''' La contraseña de la clínica (frm_Contraseña), abierta con los mismos datos que le da
''' frm_Principal.PedirPassword. Sus consultas (empleados, director, título) y su anotación de
''' entrada están en blanco en el código: no hay botones de empleado y la contraseña del director
''' leída es "".
''' </summary>
Public Class ContrasenaTests

    <Fact>
    Public Sub Contraseña_AlAbrirEligeAlDirectorYSuContraseñaVaciaEntra()
        Preparar()
        Dim f = Abrir()
        Assert.Equal("Nombre usuario", CType(Campo(f, "_lblNomEmpleado"), Label).Text)
        Assert.Equal(0, CType(Campo(f, "_panelEmpleados"), Control).Controls.Count)
        Assert.Empty(ConDialogos(Sub() Clic(Campo(f, "_cmd_Aceptar"))))
        Assert.Equal(DialogResult.Yes, f.DialogResult)
        Assert.True(f.IsDisposed)

        ' La etiqueta oculta pasa a la contraseña de dirección guardada en datos.
        f = Abrir()
        Sql("insert into datos (nombre, valor) values ('ContrasenaDirector', 'maestra')")
        Clic(Campo(f, "_Label1"))
        CType(Campo(f, "_txtPW"), TextBox).Text = "maestra"
        Assert.Empty(ConDialogos(Sub() Clic(Campo(f, "_cmd_Aceptar"))))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Contraseña_CuatroErroresAvisanYElQuintoCierraLaVentana()
        Preparar()
        Dim f = Abrir()
        Dim clave = CType(Campo(f, "_txtPW"), TextBox)
        clave.Text = "mal"
        For intento As Integer = 1 To 4
            Assert.Single(ConDialogos(Sub() Clic(Campo(f, "_cmd_Aceptar"))))
            Assert.False(f.IsDisposed)
        Next
        ' El quinto, con Intro en la casilla, que pulsa Aceptar.
        Assert.Empty(ConDialogos(Sub() clave.GetType().GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(clave, {New KeyPressEventArgs(ChrW(Keys.Enter))})))
        Assert.Equal(DialogResult.Yes, f.DialogResult)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Contraseña_OlvideMiContraseñaAbreElCambioDeContraseñaDeDireccion()
        Preparar()
        Using f = Abrir()
            Dim enlace = CType(Campo(f, "_cmdRecordarContraseña"), Label)
            Assert.True(enlace.Visible)
            Dim antes As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
            Clic(enlace)
            Dim nuevas = Application.OpenForms.Cast(Of Form)().Where(Function(v) Not antes.Contains(v)).ToList()
            Assert.Equal({"Configuracion.frm_CambioPWDireccion"}, nuevas.Select(Function(v) v.GetType().FullName))
            nuevas.ForEach(Sub(v) v.Close())
        End Using
    End Sub

    Private Function Abrir() As Inicio.frm_Contraseña
        Dim f As New Inicio.frm_Contraseña(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        f.Show()
        Return f
    End Function

End Class

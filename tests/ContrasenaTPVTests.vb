Imports AccessDatabase

Public Class ContrasenaTPVTests

    ''' <summary>
    ''' La ventana de contraseña del TPV como la abre frm_PrincipalTPV.PedirPassword, sobre una base con
    ''' el director (empleado 0), una empleada activa, una de baja y otra sin permiso para entrar al TPV.
    ''' </summary>
    Private Shared Function Contrasena() As Inicio.frm_ContraseñaTPV
        Preparar("TPV")
        Sql("insert into tbempleado (CodigoEmpleado, Nombre_Empleado, Apellido2_Empleado, PW_Empleado, HabilitadoEntrarTPV, Baja_empleado) values " &
            "(0, 'Dir', 'Ector', 'jefe', null, null), (3, 'Ana', 'Ruiz', '1234', '0', '0'), (4, 'Berta', 'Baja', 'b', '0', '1'), (5, 'Carla', 'SinTPV', 'c', '1', null)")
        Sql("insert into tbconfiguraciontpv (tiendanombre) values ('Mi Tienda')")
        Dim ventana As New Inicio.frm_ContraseñaTPV(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName)
        ventana.Show()
        Return ventana
    End Function

    Private Shared Function Aceptar(ventana As Form, contrasena As String) As List(Of String)
        CType(Campo(ventana, "_txtPW"), TextBox).Text = contrasena
        Return ConDialogos(Sub() Clic(Campo(ventana, "_cmd_Aceptar")))
    End Function

    <Fact>
    Public Sub ContrasenaTPV_BotonPorEmpleadoYContrasenaCorrectaEntra()
        Dim ventana As Inicio.frm_ContraseñaTPV = Contrasena()
        Assert.Equal("Mi Tienda", CType(Campo(ventana, "_lblTitulo"), Label).Text)
        Dim botones As List(Of PanelTactil.ObjetoPanel) = CType(Campo(ventana, "_panelEmpleados"), Control).Controls.Cast(Of PanelTactil.ObjetoPanel)().ToList()
        ' Ni la empleada de baja ni la que no entra al TPV; por orden de nombre.
        Assert.Equal({"Ana Ruiz", "Dir Ector"}, botones.Select(Function(b) b.TextoLabel))
        Clic(botones(0))
        Assert.Equal("Ana Ruiz", CType(Campo(ventana, "_lblNomEmpleado"), Label).Text)
        Assert.Empty(Aceptar(ventana, "1234"))
        Assert.Equal(DialogResult.OK, ventana.DialogResult)
        Assert.True(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub ContrasenaTPV_CuatroAvisosElQuintoErrorAbortaYSalirCancela()
        Dim ventana As Inicio.frm_ContraseñaTPV = Contrasena()
        Clic(CType(Campo(ventana, "_panelEmpleados"), Control).Controls(0))
        For intento As Integer = 1 To 4
            Assert.StartsWith("MessageBoxForm: Contraseña incorrecta", Assert.Single(Aceptar(ventana, "mal")))
            Assert.False(ventana.IsDisposed)
        Next
        Assert.Empty(Aceptar(ventana, "mal"))
        Assert.Equal(DialogResult.Abort, ventana.DialogResult)
        Assert.True(ventana.IsDisposed)

        ventana = Contrasena()
        Clic(Campo(ventana, "_cmd_Salir"))
        Assert.Equal(DialogResult.Cancel, ventana.DialogResult)
        Assert.True(ventana.IsDisposed)
    End Sub

    <Fact>
    Public Sub ContrasenaTPV_DirectorConLaDelEmpleadoCeroODireccionConLaDeDatos()
        ' El botón Director vuelve del empleado elegido al director y pide la contraseña del empleado 0.
        Dim ventana As Inicio.frm_ContraseñaTPV = Contrasena()
        Clic(CType(Campo(ventana, "_panelEmpleados"), Control).Controls(0))
        Clic(Campo(ventana, "_btnDirector"))
        Assert.Equal("_", CType(Campo(ventana, "_lblNomEmpleado"), Label).Text)
        Assert.NotEmpty(Aceptar(ventana, "1234"))
        Assert.Empty(Aceptar(ventana, "jefe"))
        Assert.Equal(DialogResult.OK, ventana.DialogResult)

        ' La etiqueta "Empleado:" pasa a la contraseña de dirección guardada en datos.
        ventana = Contrasena()
        Sql("insert into datos (nombre, valor) values ('ContrasenaDirector', 'maestra')")
        Clic(Campo(ventana, "_Label1"))
        Assert.Empty(Aceptar(ventana, "maestra"))
        Assert.Equal(DialogResult.OK, ventana.DialogResult)
    End Sub

End Class

Imports System.Runtime.InteropServices
Imports Consulta_SQL.ConsultasSQL
Imports Utilidades.KEY
Imports Utilidades.ConexionBD
Imports Utilidades.Cryptografia
Imports Utilidades.Logs
Imports Utilidades.Formularios
Imports Utilidades.FuncionesGlobales
Imports Utilidades.Utilidades1
Imports Utilidades.Multilenguaje
Imports NET_ServicioCorreos
Imports NET_Comun
Imports AccessDatabase

Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Private Sub OnFormShown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        'Avisamos si quedan POCOS dias para caducar
        MostrarAvisoCaducidad()

        'Mostramos la promocion del establecimiento
        If lblIDAzure.Text.Contains("PROMOCION") Then
            ' Replace removes every occurrence of the marker, not only the first.
            Dim CodigoPromocion As String = lblIDAzure.Text.Replace("PROMOCION", "")
            Dim PromoFiesta As New CodPromociones.ComprobarPromocion(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.MachineIdPart3, CodigoPromocion)
            ' Promotions are shown only on the 24th and the 31st. On every other day the promotion
            ' is erased, so in months without a 31st it appears once at most.
            If Date.Now.Date.Day = 24 Or Date.Now.Date.Day = 31 Then
                If PromoFiesta.HayPromocionActiva Then
                    If PromoFiesta.EsDiaPromocion(Date.Now) Then
                        ' The panel is moved down by the height of SeparacionH1.
                        Dim posAux As New Point(frPromocion_1.Left, frPromocion_1.Top + SeparacionH1.Height)
                        Dim tamAux As New Size(frPromocion_1.Width, frPromocion_1.Height)
                        PromoFiesta.MostrarPromocion(posAux, tamAux)
                    End If
                End If
            Else
                PromoFiesta.BorrarPromocion()
            End If

        End If

        'Informamos acerca de los cambios introducidos en la ultima actualizacion
        Dim MostrarUltimosCambios As Boolean = False

        'Comprobamos si hay que preguntar si instalamos la actualizacion
        Dim Fecha_Instalacion As DateTime = _licenseHelper.obtenerF_Instalacion
        ' The whole date is compared, so this fires once, seven days after installation.
        ' Installed on the 28th of a 31-day month, plus seven lands on the 4th of the next month.
        If (Fecha_Instalacion.AddDays(7).Date = Date.Now.Date) Then
            If MostrarAvisoActualizacion() Then
                MostrarUltimosCambios = True
            End If
        Else
            ' Runs on every startup where the day check above fails, so one row is added to
            ' MailsEnviados each time.
            Dim cadenaInsert As String = "insert into MailsEnviados (id, FechaEnvio,Siguiente_intento, enviado, adjunto,MensajeError) "
            cadenaInsert = cadenaInsert & " values (null, '" & FormatFechaHoraSQL(DateTime.Now) & "','" & FormatFechaHoraSQL(DateTime.Now) & "',-1, NULL, 'Ya se ha instalado la actualizacion') "
            _dbConnection.GrabacionBD(cadenaInsert)
        End If

        If MostrarUltimosCambios Then
            'se ha mostrado el aviso de actualizacion y nos quedamos en el formulario de inicio a la espera de que complete la actualizacion
            Dim posAux As New Point(0, 0)
            Dim tamAux As New Size(0, 0)
            Dim MafrmAvisoAct As New frmAvisoActualizacion(posAux, tamAux)
            Dim Resultado = MafrmAvisoAct.ShowDialog()
            If Resultado = DialogResult.OK Then
                ' Close does not leave this handler, so it is left here: the certificate and
                ' VeriFactu checks below do not run.
                Me.Close()
                Exit Sub
            End If
        End If

        'Comprobacion ticketbai
        If _isLoaded Then
            Dim ConexionFacturacion As New FacturacionElectronicaPV.ConexionNet(Me._dbConnection._conexion)
            FacturacionElectronicaPV.FuncionesComunes.CargarDatosTicketBai(ConexionFacturacion)
            ' Both the certificate name and its password must be non-empty before the expiry
            ' check.
            If FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoTicketbai.Length > 0 _
            And FacturacionElectronicaPV.FuncionesComunes.claveCertificadoTicketbai.Length > 0 Then


                ' The same fifteen-day check and warning dialog are used for the VeriFactu
                ' certificate below.
                If FacturacionElectronicaPV.FuncionesComunes.CetificadoVaACaducarEn15Dias(FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoTicketbai, FacturacionElectronicaPV.FuncionesComunes.claveCertificadoTicketbai) Then
                    Dim posAux As New Point(0, 0)
                    Dim tamAux As New Size(0, 0)
                    Dim frmCertificado = New FacturacionElectronicaPV.frmAvisoCertificado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _sessionKey, posAux, tamAux)
                    frmCertificado.ShowDialog()
                End If
            End If
        End If

        'Comprobacion certificados Veri*factu
        If TieneActivadoVeriFactu() Then
            Dim ConexionFacturacion As New FacturacionElectronicaPV.ConexionNet(Me._dbConnection._conexion)
            FacturacionElectronicaPV.FuncionesComunes.CargarDatosVeriFactu(ConexionFacturacion)

            If FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoVeriFactu.Length > 0 _
        And FacturacionElectronicaPV.FuncionesComunes.claveCertificadoVeriFactu.Length > 0 Then

                If FacturacionElectronicaPV.FuncionesComunes.CetificadoVaACaducarEn15Dias(FacturacionElectronicaPV.FuncionesComunes.NombrecertificadoVeriFactu, FacturacionElectronicaPV.FuncionesComunes.claveCertificadoVeriFactu) Then
                    Dim posAux As New Point(0, 0)
                    Dim tamAux As New Size(0, 0)
                    Dim frmCertificado = New FacturacionElectronicaPV.frmAvisoCertificado(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _sessionKey, posAux, tamAux)
                    frmCertificado.ShowDialog()
                End If
            End If
        End If

        'Nuevas opciones VeriFactu para usuarios con las opciones ya configuradas para una activacion más rápida, a partir de 19/12/2025
        MostrarAvisoActualizacionVF()
    End Sub

#Region "Avisos"
    ''' <summary>
    ''' Avisa cuando la licencia caduca dentro de los próximos siete días (el plazo de frm_Principal).
    ''' </summary>
    Sub MostrarAvisoCaducidad()
        Dim FechaCaducidad As Date = _licenseHelper.ObtenerFechaCaducidad()
        If Date.Now < FechaCaducidad AndAlso Date.Now.AddDays(7) >= FechaCaducidad Then
            Dim posAux As New Point(0, 0)
            Dim tamAux As New Size(0, 0)
            Dim Aviso As New Avisos.frmAviso(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _resizer, posAux, tamAux, _sessionKey, FechaCaducidad, "Tu licencia caduca el ")
            Aviso.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Muestra el aviso de pais comunitario a PV
    ''' </summary>
    Sub MostrarAvisoPais()
        ' The country notice is shown only while _isLoaded is False.
        If Not _isLoaded Then
            Dim ConexionFacturacion As New FacturacionElectronicaPV.ConexionNet(Me._dbConnection._conexion)
            If (FacturacionElectronicaPV.FuncionesComunes.MostrarAvisoPais(ConexionFacturacion)) Then
                Dim posAux As New Point(0, 0)
                Dim tamAux As New Size(0, 0)
                Dim frmSelPais As New FacturacionElectronicaPV.frmSeleccionPais(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _sessionKey, posAux, tamAux)
                Dim salida = frmSelPais.ShowDialog()
                If salida = DialogResult.OK Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Muestra el aviso de actualizar VF para clientes anteriores antes del 19/12/2025
    ''' </summary>
    Sub MostrarAvisoActualizacionVF()
        Dim ConexionFacturacion As New FacturacionElectronicaPV.ConexionNet(Me._dbConnection._conexion)
        ' Both ends are excluded, so the notice appears only on days strictly after the first
        ' constant date and strictly before the second.
        If (Date.Now.Date < New Date(2026, 1, 1) And (Date.Now.Date > New Date(2025, 12, 5))) Then
            Dim posAux As New Point(0, 0)
            Dim tamAux As New Size(0, 0)
            Dim MafrmActVF = New FacturacionElectronicaPV.frmAvisoActualizarVF(DatabaseHelper.Connection, DatabaseHelper.BackupDirectory, DatabaseHelper.BackupFileName, _sessionKey, posAux, tamAux)
            Dim Resultado = MafrmActVF.ShowDialog()
            ' OK closes the main window, as with the other notices.
            If Resultado = DialogResult.OK Then
                Me.Close()
            End If

        End If
    End Sub


    Function MostrarAvisoActualizacion() As Boolean
        'Antes de mostrarlo vamos a comprobar si esta instalada la actualizacion actual
        Dim otraCadena As String = InstruccionSelect("mailsEnviados", "siguiente_intento", "AsuntoMensaje like '%actualizacion instalada%'", " order by siguiente_intento desc")
        Dim tabla As DataTableReader = _dbConnection.ConsultaBD_DataTableReader(otraCadena)
        Dim Mostrar = True
        ' Only the first row is read. With the descending sort, that is the largest
        ' siguiente_intento among the matching rows.
        If tabla.Read Then
            If Not IsDBNull(tabla.Item("siguiente_intento")) Then
                ' vbTrue is -1. The warning is suppressed only when that stored value equals it.
                If tabla.Item("siguiente_intento") = vbTrue Then
                    Mostrar = False
                End If
            End If
        Else
            'No se han enviado mail, no hemos vuelto a pedir confirmacion de la actualizacion, entonces introducimos el boton para confirmar que ya se instalado
            Dim CadenaInsert As String = "INSERT INTO MailsEnviados (`AsuntoMensaje`, `MensajeError`,`enviado`) VALUES ('-- Actualizacion Instalada', '--aviso actualizacion mostrado al usuario',-1)"
            _dbConnection.GrabacionBD(CadenaInsert)
            Mostrar = False
        End If
        ' The reader stays open during the insert in the branch above and is closed only here.
        tabla.Close()

        Return Mostrar
    End Function
#End Region


End Class
End Namespace

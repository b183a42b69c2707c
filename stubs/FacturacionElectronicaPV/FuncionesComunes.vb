' Stand-in for the suite's FacturacionElectronicaPV library (TicketBAI / VeriFactu e-invoicing): its data comes from the database (issuer in emisor_facturacion, certificate files and passwords in certificados_facturacion, e-invoices in facturas_electronicas, fecha_envio empty until sent) and certificates are opened to read their expiry; licences are refused.
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates

Namespace FacturacionElectronicaPV
    Public Class ConexionNet
        Public ReadOnly Property Conexion As OleDbConnection

        Public Sub New(conexion As OleDbConnection)
            Me.Conexion = conexion
        End Sub
    End Class

    Public Class RedimensionarNet
        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String)
        End Sub
    End Class

    Public Enum TypeAplicacion
        TPV
    End Enum

    ' Licence types (as ObtenerTipoLic answers them) that mean an expired licence: 1 is the type the
    ' point of sale treats as expired (frm_PrincipalTPV.CheckLicenseExpired), 2 the type the clinic
    ' program labels "LICENCIA CADUCADA" (frm_Principal.ShowLicenseNotice).
    Public Class CompSoftware
        Public Const ModoCaducado As Integer = 1
        Public Const IdLicenciaCaducada As Integer = 2
    End Class

    Public Class FuncionesComunes
        Public Shared licenciaActiva As Boolean = False
        Public Shared NombrecertificadoTicketbai As String = ""
        Public Shared claveCertificadoTicketbai As String = ""
        Public Shared NombrecertificadoVeriFactu As String = ""
        Public Shared claveCertificadoVeriFactu As String = ""

        Public Shared Function TieneLicenciaActiva(conexion As ConexionNet, clave As String, Optional comprobarEnLinea As Boolean = False) As Boolean
            Return False
        End Function

        ''' <summary>The issuer's province; "" when none is stored.</summary>
        Public Shared Function ObtenerProvinciaEmisor(conexion As ConexionNet) As String
            Return Texto(Datos(conexion).Valor("SELECT provincia FROM emisor_facturacion"))
        End Function

        ''' <summary>The e-invoices that have no send date yet.</summary>
        Public Shared Function NumeroEnviosPendientes(conexion As ConexionNet) As Integer
            Dim numero As Object = Datos(conexion).Valor("SELECT COUNT(*) FROM facturas_electronicas WHERE fecha_envio IS NULL")
            If numero Is Nothing OrElse IsDBNull(numero) Then Return 0
            Return CInt(numero)
        End Function

        Public Shared Sub CargarDatosTicketBai(conexion As ConexionNet)
            Dim certificado As String() = LeerCertificado(conexion, "TicketBai")
            NombrecertificadoTicketbai = certificado(0)
            claveCertificadoTicketbai = certificado(1)
        End Sub

        Public Shared Sub CargarDatosVeriFactu(conexion As ConexionNet)
            Dim certificado As String() = LeerCertificado(conexion, "VeriFactu")
            NombrecertificadoVeriFactu = certificado(0)
            claveCertificadoVeriFactu = certificado(1)
        End Sub

        ''' <summary>
        ''' True when the certificate file, opened with its password, expires within 15 days (or has
        ''' expired); a file that cannot be opened gives False and is written to the trace.
        ''' </summary>
        Public Shared Function CetificadoVaACaducarEn15Dias(nombreCertificado As String, claveCertificado As String) As Boolean
            Try
                Dim certificado As New X509Certificate2(nombreCertificado, claveCertificado)
                Return certificado.NotAfter <= Date.Now.AddDays(15)
            Catch ex As Exception
                Trace.WriteLine("CetificadoVaACaducarEn15Dias: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>True while no country is stored for the issuer.</summary>
        Public Shared Function MostrarAvisoPais(conexion As ConexionNet) As Boolean
            Return Texto(Datos(conexion).Valor("SELECT pais FROM emisor_facturacion")) = ""
        End Function

        Private Shared Function Datos(conexion As ConexionNet) As Utilidades.ConexionBD
            Return New Utilidades.ConexionBD(conexion.Conexion)
        End Function

        ' File and password of the system's certificate; both "" when there is none.
        Private Shared Function LeerCertificado(conexion As ConexionNet, sistema As String) As String()
            Dim resultado As String() = {"", ""}
            Dim lector As DataTableReader = Datos(conexion).Consulta("SELECT fichero, clave FROM certificados_facturacion WHERE sistema = ?", sistema)
            If lector.Read() Then resultado = {Texto(lector("fichero")), Texto(lector("clave"))}
            lector.Close()
            Return resultado
        End Function

        Private Shared Function Texto(valor As Object) As String
            If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
            Return CStr(valor)
        End Function
    End Class
End Namespace

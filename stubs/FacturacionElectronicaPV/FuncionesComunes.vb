' Stand-in for the suite's FacturacionElectronicaPV library (TicketBAI / VeriFactu e-invoicing): no e-invoicing service is configured here, so licences are refused and every e-invoicing datum is empty.
Imports System.Data.OleDb

Namespace FacturacionElectronicaPV
    Public Class ConexionNet
        Public ReadOnly Property Conexion As OleDbConnection

        Public Sub New(conexion As OleDbConnection)
            Me.Conexion = conexion
        End Sub
    End Class

    Public Class RedimensionarNet
        Public ReadOnly Property Conexion As OleDbConnection
        Public ReadOnly Property Disco As String
        Public ReadOnly Property Procesador As String

        Public Sub New(conexion As OleDbConnection, disco As String, procesador As String)
            Me.Conexion = conexion
            Me.Disco = disco
            Me.Procesador = procesador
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

        Public Shared Function ObtenerProvinciaEmisor(conexion As ConexionNet) As String
            Return ""
        End Function

        Public Shared Function NumeroEnviosPendientes(conexion As ConexionNet) As Integer
            Return 0
        End Function

        Public Shared Sub CargarDatosTicketBai(conexion As ConexionNet)
            NombrecertificadoTicketbai = ""
            claveCertificadoTicketbai = ""
        End Sub

        Public Shared Sub CargarDatosVeriFactu(conexion As ConexionNet)
            NombrecertificadoVeriFactu = ""
            claveCertificadoVeriFactu = ""
        End Sub

        Public Shared Function CetificadoVaACaducarEn15Dias(nombreCertificado As String, claveCertificado As String) As Boolean
            Return False
        End Function

        Public Shared Function MostrarAvisoPais(conexion As ConexionNet) As Boolean
            Return False
        End Function
    End Class
End Namespace

' Stand-in for the suite's Utilidades.Utilidades1 (licence helper): reads the program's licence row (licencia table) and records registrations there; the daily code is always refused; Crypt is AES.
Imports System.Security.Cryptography
Imports System.Text

Namespace Utilidades
    Public Class Utilidades1

        Private ReadOnly _acceso As ConexionBD
        Private ReadOnly _programa As String

        Public procAzure As String = ""

        ''' <summary>Carpeta de datos del programa bajo los datos de aplicación del usuario.</summary>
        Public Shared ReadOnly NombreCarpetaDatosAppData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Utilidades"

        ''' <summary>The licence row is the licencia row whose clave is the program name.</summary>
        Public Sub New(ByVal acceso As ConexionBD, ByVal disco As String, ByVal procesador As String, ByVal programa As String, ByVal ruta As String)
            _acceso = acceso
            _programa = If(programa, "")
        End Sub

        Public Function ObtenerTipoLic() As Integer
            Return CInt(Leer("tipo_licencia", 0))
        End Function

        ''' <summary>The day's code comes from the licence service, which never grants one here.</summary>
        Public Function GoTo10() As String
            Return ""
        End Function

        ''' <summary>Screen scale in percent (100 when none is stored).</summary>
        Public Function ObtenerEscala() As Integer
            Return CInt(Leer("escala", 100))
        End Function

        Public Function ObtenerFechaCaducidad() As Date
            Return LeerFecha("fecha_caducidad", Date.MinValue)
        End Function

        Public Function obtenerF_Instalacion() As Date
            Return LeerFecha("fecha_instalacion", Date.Today)
        End Function

        ''' <summary>True only while today lies between the stored install and expiry dates.</summary>
        Public Function ComprobarFechas(ByVal tipoLicencia As Integer) As Boolean
            Return obtenerF_Instalacion().Date <= Date.Today AndAlso Date.Today <= ObtenerFechaCaducidad().Date
        End Function

        ''' <summary>Whether the program started as a trial (empece_como).</summary>
        Public Function ObtenerEmpeceComo() As Boolean
            Return CInt(Leer("empece_como", 0)) <> 0
        End Function

        Public ReadOnly Property EstadoAz As Integer
            Get
                Return CInt(Leer("estado_az", 0))
            End Get
        End Property

        Public ReadOnly Property fCadAz As Date
            Get
                Return LeerFecha("fecha_cad_az", Date.MinValue)
            End Get
        End Property

        Public ReadOnly Property TipoLicAz As Integer
            Get
                Return CInt(Leer("tipo_lic_az", 0))
            End Get
        End Property

        ''' <summary>How many registrations RegOk has recorded under clave (0 when none).</summary>
        Public Function numeroActual(ByVal clave As String) As Long
            Dim valor As Object = _acceso.Valor("SELECT numero FROM licencia WHERE clave = ?", clave)
            If valor Is Nothing OrElse IsDBNull(valor) Then Return 0
            Return CLng(valor)
        End Function

        ''' <summary>Records a registration (subclave, texto) under clave and counts it.</summary>
        Public Sub RegOk(ByVal subclave As String, ByVal clave As String, ByVal texto As String)
            Dim numero As Long = numeroActual(clave) + 1
            If _acceso.Ejecutar("UPDATE licencia SET registro = ?, texto_registro = ?, numero = ? WHERE clave = ?", subclave, texto, numero, clave) = 0 Then
                _acceso.Ejecutar("INSERT INTO licencia (clave, registro, texto_registro, numero) VALUES (?, ?, ?, ?)", clave, subclave, texto, numero)
            End If
        End Sub

        ''' <summary>Marks the program's row as registered on this system.</summary>
        Public Sub RegOkWin()
            _acceso.Ejecutar("UPDATE licencia SET registro_win = 1 WHERE clave = ?", _programa)
        End Sub

        ''' <summary>AES-256 (key and IV derived from clave), output as hexadecimal text.</summary>
        Public Function Crypt(ByVal texto As String, ByVal clave As String) As String
            Dim bytesClave As Byte() = Encoding.UTF8.GetBytes(If(clave, ""))
            Using cifrado As Aes = Aes.Create(), resumen As SHA256 = SHA256.Create(), resumenIV As MD5 = MD5.Create()
                cifrado.Key = resumen.ComputeHash(bytesClave)
                cifrado.IV = resumenIV.ComputeHash(bytesClave)
                Dim datos As Byte() = Encoding.UTF8.GetBytes(If(texto, ""))
                Using cifrador As ICryptoTransform = cifrado.CreateEncryptor()
                    Return BitConverter.ToString(cifrador.TransformFinalBlock(datos, 0, datos.Length)).Replace("-", "")
                End Using
            End Using
        End Function

        ' A column of the program's licence row; porDefecto when there is no row or no value.
        Private Function Leer(ByVal columna As String, ByVal porDefecto As Object) As Object
            Dim valor As Object = _acceso.Valor("SELECT " & columna & " FROM licencia WHERE clave = ?", _programa)
            If valor Is Nothing OrElse IsDBNull(valor) Then Return porDefecto
            Return valor
        End Function

        Private Function LeerFecha(ByVal columna As String, ByVal porDefecto As Date) As Date
            Dim valor As Object = Leer(columna, porDefecto)
            If TypeOf valor Is Date Then Return CDate(valor)
            Dim fecha As Date
            If Date.TryParse(CStr(valor), fecha) Then Return fecha
            Return porDefecto
        End Function

    End Class
End Namespace

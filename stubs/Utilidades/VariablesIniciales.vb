' Stand-in for the suite's Utilidades.VariablesIniciales: this machine's disk and processor ids, read from the machine.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace Utilidades
    Public Class VariablesIniciales

        ' /proc/cpuinfo fields that name the processor (x86 and ARM); the changing ones (MHz…) are left out.
        Private Shared ReadOnly CamposProcesador As String() = {"vendor_id", "cpu family", "model", "model name", "stepping",
            "CPU implementer", "CPU architecture", "CPU variant", "CPU part", "CPU revision"}

        ''' <summary>Disk id: the volume serial as a decimal number, from the system's installation id (machine-id), else the machine name.</summary>
        Public Function Codis() As String
            Dim origen As String = Environment.MachineName
            For Each fichero As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If File.Exists(fichero) AndAlso File.ReadAllText(fichero).Trim() <> "" Then
                    origen = File.ReadAllText(fichero).Trim()
                    Exit For
                End If
            Next
            Return BitConverter.ToUInt32(Huella(origen), 0).ToString()
        End Function

        ''' <summary>Processor id: 9 digits (the program reads it as a number) from the processor's description.</summary>
        Public Function localizarProcesador(ByRef procesador As String) As String
            Dim origen As String = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER")
            If String.IsNullOrEmpty(origen) AndAlso File.Exists("/proc/cpuinfo") Then
                Dim datos As New StringBuilder
                For Each linea As String In File.ReadAllLines("/proc/cpuinfo")
                    If linea.Trim() = "" Then Exit For ' first processor only
                    Dim dosPuntos As Integer = linea.IndexOf(":"c)
                    If dosPuntos > 0 AndAlso Array.IndexOf(CamposProcesador, linea.Substring(0, dosPuntos).Trim()) >= 0 Then
                        datos.AppendLine(linea.Trim())
                    End If
                Next
                origen = datos.ToString()
            End If
            If String.IsNullOrEmpty(origen) Then origen = Environment.ProcessorCount & "|" & Environment.Is64BitOperatingSystem
            procesador = (BitConverter.ToUInt64(Huella(origen), 0) Mod 1000000000UL).ToString("D9")
            Return procesador
        End Function

        Private Shared Function Huella(ByVal texto As String) As Byte()
            Using sha As SHA256 = SHA256.Create()
                Return sha.ComputeHash(Encoding.UTF8.GetBytes(texto))
            End Using
        End Function

    End Class
End Namespace

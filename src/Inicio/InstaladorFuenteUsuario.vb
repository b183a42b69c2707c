' Copies a font file from an installation folder into a per-user fonts folder, registers it under
' a current-user registry key, loads it into the session with AddFontResourceEx and then
' broadcasts a message so running windows can notice the change. Every name, path, flag and
' comparison value is read from StringTable or PayloadReader at run time.
' FuenteCodigoBarrasDisponible later checks whether a font can be created under the expected
' family name.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports AccessDatabase

Namespace Inicio
Public Module InstaladorFuenteUsuario

    Private Const WM_FONTCHANGE As Integer = &H1D
    Private Const SMTO_ABORTIFHUNG As Integer = &H2
    ''' <summary>
    ''' Returns the number of fonts added, with zero meaning failure; SetLastError lets
    ''' Marshal.GetLastWin32Error report the cause.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="AddFontResourceExW", SetLastError:=True, CharSet:=CharSet.Unicode)>
    Private Function AddFontResourceEx(lpszFilename As String, fl As Integer, pdv As IntPtr) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessageTimeoutW", SetLastError:=True, CharSet:=CharSet.Unicode)>
    Private Function SendMessageTimeout(hWnd As IntPtr, Msg As Integer, wParam As IntPtr, lParam As IntPtr, fuFlags As Integer, uTimeout As Integer, ByRef lpdwResult As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' Read once, when the module is first used, and passed as the broadcast target.
    ''' </summary>
    Private ReadOnly HWND_BROADCAST As New IntPtr(PayloadReader.ReadInt32(38644))

    Public Sub InstalarFuenteCodigoBarrasSilenciosa(rutaInstalacion As String)
        Dim nombreFuente As String = StringTable.ReadPrefixedString(64983)
        Dim nombreRegistro As String = StringTable.ReadPrefixedString(65016)
        Dim rutaOrigen As String = IO.Path.Combine(rutaInstalacion, nombreFuente)
        ' The If(...,1,0) turns existence into an integer so it can be compared with a payload
        ' value; a match throws with the source path appended.
        If If(IO.File.Exists(rutaOrigen), 1, 0) = PayloadReader.ReadInt32(38568) Then
            Throw New IO.FileNotFoundException(StringTable.ReadPrefixedString(65063) & rutaOrigen)
        End If
        Dim carpetaFuentesUsuario As String = IO.Path.Combine(Environment.GetFolderPath(CType(PayloadReader.ReadInt32(38572), Environment.SpecialFolder)), StringTable.ReadPrefixedString(65116))
        If If(IO.Directory.Exists(carpetaFuentesUsuario), 1, 0) = PayloadReader.ReadInt32(38576) Then
            IO.Directory.CreateDirectory(carpetaFuentesUsuario)
        End If
        Dim rutaDestino As String = IO.Path.Combine(carpetaFuentesUsuario, nombreFuente)
        ' Removing the old copy first keeps Copy from hitting an existing file; a failed delete is
        ' swallowed, leaving Copy's overwrite flag to decide.
        If IO.File.Exists(rutaDestino) Then
            Try
                IO.File.Delete(rutaDestino)
            Catch
            End Try
        End If
        IO.File.Copy(rutaOrigen, rutaDestino, CBool(PayloadReader.ReadInt32(38580)))
        ' CreateSubKey opens or creates the key; each DeleteValue flag decides whether a missing
        ' value throws before the new entry is written.
        Using claveFuentes As RegistryKey = Registry.CurrentUser.CreateSubKey(StringTable.ReadPrefixedString(65163))
            claveFuentes.DeleteValue(StringTable.ReadPrefixedString(65264), CBool(PayloadReader.ReadInt32(38584)))
            claveFuentes.DeleteValue(StringTable.ReadPrefixedString(65325), CBool(PayloadReader.ReadInt32(38588)))
            claveFuentes.SetValue(nombreRegistro, rutaDestino, CType(PayloadReader.ReadInt32(38592), RegistryValueKind))
        End Using
        Dim resultado As Integer = AddFontResourceEx(rutaDestino, PayloadReader.ReadInt32(38596), IntPtr.Zero)
        ' On failure, the last Win32 error is wrapped in a Win32Exception.
        If resultado = PayloadReader.ReadInt32(38600) Then
            Dim ultimoError As Integer = Marshal.GetLastWin32Error()
            Throw New Win32Exception(ultimoError, StringTable.ReadPrefixedString(65372))
        End If
        Dim resultadoMensaje As IntPtr = IntPtr.Zero
        ' The return value and resultadoMensaje go unused, so a slow or failed broadcast raises
        ' nothing.
        SendMessageTimeout(HWND_BROADCAST, PayloadReader.ReadInt32(38604), IntPtr.Zero, IntPtr.Zero, PayloadReader.ReadInt32(38608), PayloadReader.ReadInt32(38612), resultadoMensaje)
    End Sub
    Public Function FuenteCodigoBarrasDisponible() As Boolean
        Try
            ' Font substitutes another family when the requested one is missing, so comparing
            ' FontFamily.Name shows whether the font really loaded.
            Using fuente As New Font(StringTable.ReadPrefixedString(65439), PayloadReader.ReadSingle(38616), CType(PayloadReader.ReadInt32(38620), FontStyle))
                Return fuente.FontFamily.Name.Equals(StringTable.ReadPrefixedString(65464), CType(PayloadReader.ReadInt32(38624), StringComparison))
            End Using
        Catch
            ' Any exception while creating the font yields a payload-derived Boolean.
            Return CBool(PayloadReader.ReadInt32(38628))
        End Try
    End Function
End Module
End Namespace

' Stand-in for the ThoughtWorks.QRCode library's QRCodeEncoder: hands the encoding on to the QRCoder package.
Imports QRCoder

Namespace ThoughtWorks.QRCode.Codec
    Public Class QRCodeEncoder
        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum

        ' QRCoder picks the most compact mode for the text by itself, so the mode is only kept.
        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        ''' <summary>Pixels per module.</summary>
        Public Property QRCodeScale As Integer = 4
        ''' <summary>1 to 40; 0 lets the size follow the text.</summary>
        Public Property QRCodeVersion As Integer = 0
        Public Property QRCodeBackgroundColor As Color = Color.White
        Public Property QRCodeForegroundColor As Color = Color.Black

        ''' <summary>The QR code of the text as a bitmap, QRCodeScale pixels per module.</summary>
        Public Function Encode(content As String, encoding As System.Text.Encoding) As Bitmap
            Dim version As Integer = If(QRCodeVersion > 0, QRCodeVersion, -1)
            Using generador As New QRCodeGenerator()
                Using datos As QRCodeData = generador.CreateQrCode(content, QRCodeGenerator.ECCLevel.M, encoding.CodePage = 65001, False, QRCodeGenerator.EciMode.Default, version)
                    Using codigo As New QRCoder.QRCode(datos)
                        Return codigo.GetGraphic(QRCodeScale, QRCodeForegroundColor, QRCodeBackgroundColor, True)
                    End Using
                End Using
            End Using
        End Function
    End Class
End Namespace

' Stand-in de ThoughtWorks.QRCode (codificador QR): la codificacion la hace el paquete NuGet QRCoder.
Imports System.Drawing
Imports QRCoder

Namespace ThoughtWorks.QRCode.Codec
    ''' <summary>
    ''' Codificador QR con las propiedades que usan las facturas: modo, nivel de correccion,
    ''' version (0 = la que alcance), escala en pixeles por modulo y colores.
    ''' </summary>
    Public Class QRCodeEncoder
        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum
        ''' <summary>Mismo orden que QRCodeGenerator.ECCLevel.</summary>
        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        Public Property QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        Public Property QRCodeVersion As Integer = 0
        Public Property QRCodeScale As Integer = 4
        Public Property QRCodeBackgroundColor As Color = Color.White
        Public Property QRCodeForegroundColor As Color = Color.Black

        ''' <summary>
        ''' Regresa la imagen del codigo; el texto va en UTF-8 cuando esa es la codificacion pedida.
        ''' QRCoder escoge por si mismo el modo (numerico, alfanumerico o bytes) segun el texto.
        ''' </summary>
        Public Function Encode(ByVal content As String, ByVal encoding As System.Text.Encoding) As Bitmap
            Dim version As Integer = If(QRCodeVersion <= 0, -1, QRCodeVersion)
            Dim utf8 As Boolean = encoding IsNot Nothing AndAlso encoding.WebName = "utf-8"
            Using generador As New QRCodeGenerator()
                Dim datos As QRCodeData = generador.CreateQrCode(content, CType(CInt(QRCodeErrorCorrect), QRCodeGenerator.ECCLevel), utf8, False, QRCodeGenerator.EciMode.Default, version)
                Using codigo As New QRCoder.QRCode(datos)
                    Return codigo.GetGraphic(QRCodeScale, QRCodeForegroundColor, QRCodeBackgroundColor, True)
                End Using
            End Using
        End Function
    End Class
End Namespace

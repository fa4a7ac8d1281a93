Imports System
Imports System.IO

Imports System.Text
Imports System.Security.Cryptography

Public Class EncriptadorDeArchivos


    Declare Sub ZeroMemory Lib "kernel32.dll" Alias "ZeroMemory" (ByVal addr As IntPtr, ByVal size As Integer)

    Public Shared Function GenerateKey() As String

        ' Create a new DES Crypto object
        Dim desCrypto As DESCryptoServiceProvider = CType(DESCryptoServiceProvider.Create(), DESCryptoServiceProvider)
        ' Reutun the Key as a string
        Dim clave() As Byte = desCrypto.Key
        For i As Integer = 0 To clave.Length - 1
            clave(i) = CByte(clave(i) And &H7F)
        Next
        Return Encoding.ASCII.GetString(clave)

    End Function 'GenerateKey


    Public Shared Function EncryptFile(ByVal textoAEncriptar As String, ByVal sKey As String) As String


        ' Encryption object
        Dim cStream As CryptoStream

        Dim DES As New DESCryptoServiceProvider
        'DES es DataEncryptionStandar que es un estandar de cifraco es este caso por bloques ya que trabaja por Cbc 

        Dim Textoencriptado() As Byte
        'Para almacenar la secuencia de Bytes Resultante

        'Composicion de la Clave

        DES.Mode = CipherMode.CBC  'grado menos de seguridad


        DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
        DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)


        Dim Transformador As ICryptoTransform
        'para lecturas Encriptadas de Flujos de datos y en este caso sobre bloques

        'Aqui obtengo el metodo de encriptacion  
        Transformador = DES.CreateEncryptor

        'Aqui obtengo los bytes del Texto
        Textoencriptado = System.Text.Encoding.UTF8.GetBytes(textoAEncriptar)

        Dim FlujoDeDatos As New MemoryStream

        cStream = New CryptoStream(FlujoDeDatos, Transformador, CryptoStreamMode.Write)

        cStream.Write(Textoencriptado, 0, Textoencriptado.Length)

        cStream.FlushFinalBlock()

        'cada dos bytes del cifrado van tal cual a un caracter: Encoding.Unicode cambiaba los pares que no son texto valido
        Dim Caracteres(CInt(FlujoDeDatos.Length \ 2) - 1) As Char
        Buffer.BlockCopy(FlujoDeDatos.ToArray(), 0, Caracteres, 0, CInt(FlujoDeDatos.Length))
        Return New String(Caracteres)


    End Function 'EncryptFile


    Public Shared Function DecryptFile(ByVal textoEncriptado As String, ByVal sKey As String) As String
        Dim DES As New DESCryptoServiceProvider
        'Aquie se obtienen los datos en Bytes

        Dim ByData() As Byte
        Dim Transformador As ICryptoTransform
        Dim Flujo As CryptoStream
        'Composicion de la Clave
        DES.Key = Encoding.ASCII.GetBytes(sKey)
        DES.IV = Encoding.ASCII.GetBytes(sKey)

        Dim NuevosDatos As New MemoryStream

        Dim construir As String

        'Que van a traer los datos encriptados desde una cadena de caracteres
        ByData = New Byte(textoEncriptado.Length * 2 - 1) {}
        Buffer.BlockCopy(textoEncriptado.ToCharArray(), 0, ByData, 0, ByData.Length)
        'Aqui obtenemos un caso de encriptado de Descifrado 
        Transformador = DES.CreateDecryptor()


        Flujo = New CryptoStream(NuevosDatos, Transformador, CryptoStreamMode.Write)

        Flujo.Write(ByData, 0, ByData.Length)

        'Actualizamos el buffer y los datos se escriben a la fuente final

        Flujo.FlushFinalBlock()

        'obtener los datos Desencriptados
        construir = System.Text.Encoding.UTF8.GetString(NuevosDatos.ToArray())

        Return construir

    End Function 'DecryptFile
    Public Shared Function Cifrado(ByVal modo As Byte, ByVal Algoritmo As Byte, ByVal cadena As String, ByVal key As String, ByVal VecI As String) As String
        Dim defaut As String
        Dim ByData() As Byte
        Dim _key() As Byte
        Dim StreamDeCifrado As CryptoStream
        Dim Flujo As MemoryStream
        Dim Transform As ICryptoTransform

        If (modo = 1) Then
            ByData = ASCIIEncoding.ASCII.GetBytes(cadena)

        ElseIf modo = 2 Then
            'Convertir de cadena con 64
            ByData = Convert.FromBase64String(cadena)

        End If
        'La sere la clave 
        _key = ASCIIEncoding.ASCII.GetBytes(key)

        Flujo = New MemoryStream
        Select Case Algoritmo
            Case 1

                Dim Des As New DESCryptoServiceProvider
                ' Tama a nro serie de 8 byte = 8*8= 64 bite


                Des.Mode = CipherMode.CBC
                ' Siempre CBC

                If modo = 1 Then
                    'Modo Encriptar 
                    Transform = Des.CreateEncryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                ElseIf modo = 2 Then
                    'Modo Descfriptar
                    Transform = Des.CreateDecryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                End If

            Case 2
                'Triple des

                Dim Des As New TripleDESCryptoServiceProvider
                ' Tama and nro serie de 8 byte = 8*8= 64 bite

                Des.Mode = CipherMode.CBC
                ' Siempre CBC
                If modo = 1 Then
                    'Modo Encriptar 
                    Transform = Des.CreateEncryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                ElseIf modo = 2 Then
                    'Modo Descfriptar
                    Transform = Des.CreateDecryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                End If

            Case 3

                'Cifrado Rc2


                Dim Des As New RC2CryptoServiceProvider
                ' Tama and nro serie de 8 byte = 8*8= 64 bite


                Des.Mode = CipherMode.CBC
                ' Siempre CBC

                If modo = 1 Then
                    'Modo Encriptar 
                    Transform = Des.CreateEncryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                ElseIf modo = 2 Then
                    'Modo Descfriptar
                    Transform = Des.CreateDecryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                End If

            Case 4
                'Cifrado por rintdael 128 bite de Tama
                Dim Rindael As New RijndaelManaged
                Rindael.Mode = CipherMode.CBC


                If modo = 1 Then
                    'Modo Encriptar 
                    Transform = Rindael.CreateEncryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                ElseIf modo = 2 Then
                    'Modo Descfriptar
                    Transform = Rindael.CreateDecryptor(_key, ASCIIEncoding.ASCII.GetBytes(VecI))
                End If

        End Select
        StreamDeCifrado = New CryptoStream(Flujo, Transform, CryptoStreamMode.Write)
        StreamDeCifrado.Write(ByData, 0, ByData.Length)
        StreamDeCifrado.FlushFinalBlock()
        StreamDeCifrado.Close()

        If modo = 1 Then
            cadena = Convert.ToBase64String(Flujo.ToArray())
        ElseIf modo = 2 Then
            cadena = ASCIIEncoding.ASCII.GetString(Flujo.ToArray())
        End If
        defaut = cadena
        Return defaut
    End Function
End Class

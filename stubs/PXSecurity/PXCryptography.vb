' Stand-in del cifrado de campos del proveedor de pago de servicios (PXSecurity): cifra y descifra
' los valores de los campos con la llave que da quien llama.
Imports System.Security.Cryptography
Imports System.Text

Namespace Datalogic.Classes

    Public Class PXCryptography

        ''' <summary>
        ''' Cifra el texto con AES (CBC) y una llave de 256 bits sacada de la llave dada (SHA-256).
        ''' Devuelve en Base64 el vector de inicio seguido del texto cifrado.
        ''' </summary>
        Public Shared Function PXEncryptFX(ByVal texto As String, ByVal llave As String) As String
            Try
                Using aes As Aes = Aes.Create()
                    aes.Key = CalculaLlave(llave)
                    aes.GenerateIV()
                    Using cifrador As ICryptoTransform = aes.CreateEncryptor()
                        Dim datos As Byte() = Encoding.UTF8.GetBytes(If(texto, ""))
                        Dim cifrado As Byte() = cifrador.TransformFinalBlock(datos, 0, datos.Length)
                        Dim resultado(aes.IV.Length + cifrado.Length - 1) As Byte
                        aes.IV.CopyTo(resultado, 0)
                        cifrado.CopyTo(resultado, aes.IV.Length)
                        Return Convert.ToBase64String(resultado)
                    End Using
                End Using
            Catch ex As Exception
                Throw New Exception("Error al tratar de cifrar el campo", ex)
            End Try
        End Function

        ''' <summary>
        ''' Descifra lo que devolvió PXEncryptFX con la misma llave.
        ''' </summary>
        Public Shared Function PXDecryptFX(ByVal texto As String, ByVal llave As String) As String
            Try
                Dim datos As Byte() = Convert.FromBase64String(texto)
                Using aes As Aes = Aes.Create()
                    aes.Key = CalculaLlave(llave)
                    Dim iv(15) As Byte
                    Array.Copy(datos, iv, 16)
                    aes.IV = iv
                    Using descifrador As ICryptoTransform = aes.CreateDecryptor()
                        Return Encoding.UTF8.GetString(descifrador.TransformFinalBlock(datos, 16, datos.Length - 16))
                    End Using
                End Using
            Catch ex As Exception
                Throw New Exception("Error al tratar de descifrar el campo", ex)
            End Try
        End Function

        Private Shared Function CalculaLlave(ByVal llave As String) As Byte()
            Using sha As SHA256 = SHA256.Create()
                Return sha.ComputeHash(Encoding.UTF8.GetBytes(If(llave, "")))
            End Using
        End Function

    End Class

End Namespace

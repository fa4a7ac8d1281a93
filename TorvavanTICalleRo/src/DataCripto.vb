Imports System.Math


Public Class DataCripto

#Region "Declaraciones"
    Enum crip
        Encrypt
        Decrypt
    End Enum

    Dim lsPass As String
#End Region

#Region "Constructor"


    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New(ByVal pw As String)
        Try
            If pw.Length > 8 Then _
                Throw New ArgumentException( _
                "El password deve de ser maximo de ocho caracteres.")
            If pw.Length = 0 Then _
                Throw New ArgumentException( _
                "El password deve de contener almenos un caracter.")

            lsPass = pw
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto datacripto.", ex)
        End Try

    End Sub
#End Region

#Region "Propiedades"

    Public Property Password() As String
        Get
            Return lsPass
        End Get
        Set(ByVal Value As String)
            Try
                If Value.Length > 8 Then _
                    Throw New ArgumentException( _
                    "El password deve de ser maximo de ocho caracteres.")
                If Value.Length = 0 Then _
                    Throw New ArgumentException( _
                    "El password deve de contener almenos un caracter.")

                lsPass = Value
            Catch : Throw : End Try

        End Set
    End Property
#End Region

#Region "Funciones"

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Function Cifrar(ByVal Value As String) As String
        Try
            Return EncrDecrString(lsPass, Value, crip.Encrypt)

        Catch ex As Exception
            Throw New Exception("Error al tratar de cifrar la información.", ex)
        End Try
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Function Decifrar(ByVal Value As String) As String
        Try
            Return EncrDecrString(lsPass, Value, crip.Decrypt)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cifrar la información.", ex)
        End Try
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Function EncrDecrString(ByVal UserKey As String, ByVal TexT As String, ByVal Action As crip) As String
        Try
            Dim UserCodnum, i As Integer, Resultado As String, sChar As Integer, Ix As Integer, TexCodnum() As Short, UserKeys() As Short

            Resultado = ""
            'Obtiene la longitud del Texto y la clave
            UserCodnum = UserKey.Length
            'Dimensiona lo ancho de los Arrays de Datos
            ReDim UserKeys(UserCodnum)

            For i = 1 To UserCodnum
                'Obtiene el Código ASCII de cada caracter de la clave
                UserKeys(i) = Asc(Mid(UserKey, i, 1))
            Next i

            ReDim TexCodnum(TexT.Length)

            For i = 1 To TexT.Length
                'Obtiene el Código ASCII de cada Caracter del Texto
                TexCodnum(i) = Asc(Mid(TexT, i, 1))
            Next i

            If Action = crip.Encrypt Then       ' Verifica si se trata de Encriptar
                For i = 1 To TexT.Length
                    'Obtiene el caracter de la clave a usar del array UserKeys
                    Ix = IIf(Ix + 1 >= UserCodnum, 1, Ix + 1)
                    'Encripta el código
                    sChar = CShort(TexCodnum(i) + UserKeys(Ix))
                    If sChar > 255 Then sChar = sChar - 255
                    'Retorna el caracter
                    Resultado = Resultado & Chr(sChar)
                Next i
            ElseIf Action = crip.Decrypt Then   ' Verifica si se trata de Desencriptar
                For i = 1 To Len(TexT)
                    Ix = IIf(Ix + 1 >= UserCodnum, 1, Ix + 1)                               'Obtiene el caracter de la clave a usar del array UserKeys
                    sChar = CShort(TexCodnum(i) - UserKeys(Ix))                             'Desencripta el Código
                    If sChar < 0 Then sChar = sChar + 255
                    Resultado = Resultado & Chr(sChar)                                      'Retorna el caracter
                Next i
            End If

            Return Resultado
        Catch ex As Exception
            Throw New Exception("Error en el metodo de cifrado/decifrado", ex)
        End Try
    End Function

#End Region

End Class

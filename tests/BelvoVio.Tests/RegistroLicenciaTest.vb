Imports System.Reflection
Imports System.Windows.Forms
Imports BelvoVio

''' <summary>
''' Reglas de la compuerta de licencia que no necesitan servidor, por la pantalla de registro que
''' abre el menú principal (cnfFrmRegistroLicencia).
''' </summary>
Public Class RegistroLicenciaTest

    Private Const Url As String = "http://127.0.0.1:9/WsLicenciamiento/Service1.svc"

    Private Shared Sub Fijar(ByVal forma As cnfFrmRegistroLicencia, ByVal control As String, ByVal texto As String)
        CType(GetType(cnfFrmRegistroLicencia).GetProperty(control, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(forma, Nothing), Control).Text = texto
    End Sub

    Private Shared Function DatosActivacionValidos(ByVal forma As cnfFrmRegistroLicencia) As Boolean
        Try
            Return CBool(GetType(cnfFrmRegistroLicencia).GetMethod("validarDatosActivacion", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(forma, Nothing))
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    <Fact>
    Public Sub SemillaDeUnoAOchoCaracteres()
        ' La semilla que recibe la pantalla debe tener de 1 a 8 caracteres.
        For Each semilla As String In New String() {"", "123456789"}
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Function() New cnfFrmRegistroLicencia(Url, "clave", semilla, "BelvoVio"))
            Assert.Equal("error en la parametrización", ex.InnerException.Message)
        Next
        Using forma As New cnfFrmRegistroLicencia(Url, "clave", "semilla1", "BelvoVio")
        End Using
    End Sub

    <Fact>
    Public Sub DatosDeActivacion_CorreoContraseñaYSerial()
        Using forma As New cnfFrmRegistroLicencia(Url, "clave", "semilla1", "BelvoVio")
            ' El primer cambio del correo borra el texto de ayuda.
            Fijar(forma, "txtSRCorreo", "c")
            Fijar(forma, "txtSRCorreo", "caja@farmacia.mx")
            Fijar(forma, "txtSRPassword", "contrasena")
            For Each parte As String In New String() {"txtSRSerial1", "txtSRSerial2", "txtSRSerial3", "txtSRSerial4"}
                Fijar(forma, parte, "AB12")
            Next
            Assert.True(DatosActivacionValidos(forma))

            Fijar(forma, "txtSRCorreo", "caja.farmacia.mx")
            Assert.False(DatosActivacionValidos(forma))
            Fijar(forma, "txtSRCorreo", "caja@farmacia.mx")

            ' Contraseña de menos de 8 caracteres.
            Fijar(forma, "txtSRPassword", "corta")
            Assert.False(DatosActivacionValidos(forma))
            Fijar(forma, "txtSRPassword", "contrasena")

            ' Cada parte del serial lleva 4 caracteres.
            Fijar(forma, "txtSRSerial3", "AB1")
            Assert.False(DatosActivacionValidos(forma))
        End Using
    End Sub

End Class

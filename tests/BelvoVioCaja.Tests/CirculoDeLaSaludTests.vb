Imports System.Net
Imports BelvoVio.CirculoDeLaSaludWS

''' <summary>
''' Cliente del programa de lealtad (Círculo de la Salud) que usa la captura de ventas: sus clases
''' vienen de Reference.vb a Reference.4.vb en una sola copia.
''' </summary>
Public Class CirculoDeLaSaludTests

    ''' <summary>
    ''' Con las clases unidas, el cliente arma el mensaje de Login y la llamada llega a la red: a la
    ''' dirección del ajuste en esta máquina, donde no hay servicio. Una clase repetida o mal unida
    ''' falla antes, al preparar la serialización.
    ''' </summary>
    <Fact>
    Public Sub LoginLlegaALaDireccionDelAjuste()
        Dim ws As New WSCirculodelaSalud()
        Assert.StartsWith("http://127.0.0.1:", ws.Url)
        Assert.Throws(Of WebException)(Function() ws.Login("usuario", "contrasena", "1", "1"))
    End Sub

End Class

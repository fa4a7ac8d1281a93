' Stand-in de las bibliotecas cliente del proveedor de pago de servicios (APIPagaTodoV30 y
' DLLPTCentral): mEnviaPeticionPT manda los campos de la petición al servidor configurado
' (appSettings PagaTodoServidor y PagaTodoPuerto; por omisión 127.0.0.1:9096) en un renglón
' campo=valor|campo=valor y llena la respuesta con el renglón que recibe, en la misma forma.
Imports System.Net.Sockets
Imports System.Reflection

Friend Module EnvioPT
    Friend Function Enviar(ByVal propiedades As Object, ByVal respuesta As Object) As Object
        Dim servidor As String = If(Configuration.ConfigurationManager.AppSettings("PagaTodoServidor"), "127.0.0.1")
        Dim puerto As Integer = CInt(If(Configuration.ConfigurationManager.AppSettings("PagaTodoPuerto"), "9096"))
        Dim campos As New List(Of String)
        For Each campo As FieldInfo In propiedades.GetType.GetFields
            campos.Add(campo.Name & "=" & CStr(campo.GetValue(propiedades)))
        Next
        Using cliente As New TcpClient(servidor, puerto)
            cliente.ReceiveTimeout = 30000
            Dim escritor As New IO.StreamWriter(cliente.GetStream) With {.AutoFlush = True}
            escritor.WriteLine(String.Join("|", campos))
            Dim renglon As String = New IO.StreamReader(cliente.GetStream).ReadLine
            If renglon Is Nothing Then Throw New IO.IOException("El servidor de pago de servicios no respondió")
            For Each par As String In renglon.Split("|"c)
                Dim i As Integer = par.IndexOf("="c)
                If i > 0 Then
                    Dim campo As FieldInfo = respuesta.GetType.GetField(par.Substring(0, i))
                    If campo IsNot Nothing Then campo.SetValue(respuesta, par.Substring(i + 1))
                End If
            Next
        End Using
        Return respuesta
    End Function
End Module

Namespace APIPagaTodoV30
    Public Class ClsPropiedadesPT
        Public pTipoMensaje, pFechaHoraTransaccion, pIdTerminal, pIdGrupo, pIdSucursal, pIdOperador, pSKU, pMonto, pNoTicket,
               pCodMoneda, pCodigoProcesamiento, pReferencia, pIdCliente, pFormaLecturaTarjeta, pCxS, pIVACxS As String
    End Class

    Public Class ClsRespuestaPT
        Public rCodigoRespuesta, rDescRespuesta, rNoError, rDescError, rNoConfirmacion, rNoSecUnico, rNoSecUnicoPT, rNoFactura,
               rDescMsgObligatorio, rDescMsgPromocion, rSaldoDisponibleAgente As String
    End Class

    Public Class ClsServiciosPT
        Public Function mEnviaPeticionPT(ByVal propiedades As ClsPropiedadesPT) As ClsRespuestaPT
            Return CType(EnvioPT.Enviar(propiedades, New ClsRespuestaPT), ClsRespuestaPT)
        End Function
    End Class
End Namespace

Namespace DLLPTCentral
    Public Class ClsPropiedadesPT
        Public pTipoMensaje, pFechaHoraTransaccion, pIdTerminal, pIdAgente, pIdGrupo, pIdSucursal, pIdOperador, pSKU, pMonto, pNoTicket,
               pCodigoMoneda, pCodigoProcesamiento, pReferencia, pIdCliente, pFormaLecturaTarjeta, pCxS, pIVACxS As String
    End Class

    Public Class ClsRespuestaPT
        Public rCodigoRespuesta, rDescRespuesta, rNoError, rDescError, rNoConfirmacion, rNoSecUnico, rNoSecUnicoPT, rNoFactura,
               rDescMsgObligatorio, rDescMsgPromocion, rSaldoDisponible As String
    End Class

    Public Class ClsServiciosPT
        Public Function mEnviaPeticionPT(ByVal propiedades As ClsPropiedadesPT) As ClsRespuestaPT
            Return CType(EnvioPT.Enviar(propiedades, New ClsRespuestaPT), ClsRespuestaPT)
        End Function
    End Class
End Namespace

''' <summary>
''' Defines a pipe-delimited text protocol in which the number before "|" selects the message type.
''' The constants are the exact strings sent on the wire. Code 2 serves as both the server greeting
''' and the client reply, and the client side has no code 3.
''' </summary>
Public Class MensajesClienteServidor
    Public Enum utiposMensajeServidor As Integer
        EnviarCadenaSql = 1
        EnviarSaludo = 2
        ConexionDenegada = 3
        RecibiridAplicacion = 4
    End Enum

    Public Enum utiposMensajeCliente As Integer
        SolicitudCadenaSql = 1
        ResponderSaludo = 2
        EnviarIDAplicacion = 4
    End Enum

    Public Const CLIENTE_SOLICITAR_CADENA_CONEXION As String = "1|DAME CADENASQL"
    Public Const CLIENTE_ENVIAR_ID_APLICACION As String = "4|EnviarIDAplicacion"
    Public Const SERVIDOR_SALUDAR_CLIENTE As String = "2|SALUDAME"
    Public Const SERVIDOR_CONEXION_DENEGADA As String = "3|CONEXION_DENEGADA"
    Public Const CLIENTE_SALUDAR_SERVIDOR As String = "2|HOLA"

End Class

Imports System
Imports System.Net
Imports System.Net.Sockets
Imports System.Collections
Imports System.Text
Imports System.Threading
Imports System.Net.NetworkInformation
Public Class SocketServidorCls

#Region "Propiedades, Atributos, variables y eventos"
    Private lCadenaConexionBD As String
    Private ltcpLsn As TcpListener
    Private lClientes As Hashtable = New Hashtable()
    Private tcpThd As Thread
    Private IDClienteActual As IPEndPoint
    Private lPuertoEscucha As String
    Private lConexionesPermitidas As Byte
    Private lMaximoConexiones As Byte
    Private lUsuariosIlimitados As Boolean
    Private lConexionesActivas As Integer
    'Variables para manejar las conexiones que llegan y deben ser denegadas
    Private lconexionesDenegadas As List(Of Socket) = New List(Of Socket)
    Private lthreadConexionesDenegadas As Thread
    Private Structure InfoDeUnCliente
        Dim Socket As System.Net.Sockets.Socket
        Dim Thread As Thread
        Dim UltimosDatosRecibidos As String
        Dim lidProcesoActual As Integer
    End Structure

    Public Event NuevaConexion(ByVal IDTerminal As IPEndPoint)
    Public Event DatosRecibidos(ByVal IDTerminal As IPEndPoint, ByVal tipoMensaje As MensajesClienteServidor.utiposMensajeCliente, ByVal contenido As String)
    Public Event ConexionTerminada(ByVal IDTerminal As IPEndPoint)
    Public Event conexionDenegada(ByVal IdTerminal As IPEndPoint, ByVal motivo As String)
#End Region

#Region "Metodos del Socket"
    Public Sub New(ByVal puerto As Integer, ByVal conexionespermitidas As Byte, _
                   ByVal maximoConexiones As Byte, ByVal cadenaConexionBD As String, _
                   ByVal usuariosIlimitados As Boolean)
        Try

            'Si el usuario activo la opcion de usuarios ilimitados no es necesario configurarle lo relacionado
            'con el numero de conexiones activas y permitidas
            If usuariosIlimitados Then
                lUsuariosIlimitados = usuariosIlimitados
                'Validamos el puerto'
                If (puerto <= 65535 And puerto >= 0) Then
                    lPuertoEscucha = puerto.ToString()
                Else
                    Throw New Exception("Puerto invalido")
                End If
                'Asignamos la cadena de conexion 
                lCadenaConexionBD = cadenaConexionBD
                Exit Sub
            End If

            'verificamos que los parametros para las conexiones permitidas y el maximo de conexiones sean mayores
            'que 0 (sin incluir 0) y que ademas conexionespermitidas nunca sea mayor que maximo conexiones
            'Esto se hace para evitar que se sobrepase uno o mas de estos limites
            If conexionespermitidas > 0 And maximoConexiones > 0 Then
                If conexionespermitidas <= maximoConexiones Then
                    lConexionesPermitidas = conexionespermitidas
                    lMaximoConexiones = maximoConexiones
                Else
                    Throw New Exception("las conexiones permitidas no pueden ser mayores al Maximo de conexiones")
                End If

            Else
                Throw New Exception("las conexiones permitidas o el numero de conexiones no pueden negativas")
            End If


            'Validamos el puerto'
            If (puerto <= 65535 And puerto >= 0) Then
                lPuertoEscucha = puerto.ToString()
            Else
                Throw New Exception("Puerto invalido")

            End If

            'Asignamos la cadena de conexion 
            lCadenaConexionBD = cadenaConexionBD
        Catch ex As Exception
            Throw New Exception("Error al iniciar la instancia", ex)
        End Try
    End Sub
    Public Property PuertoDeEscucha() As String '---Retorna el puerto de escucha---'
        Get
            Return lPuertoEscucha
        End Get
        Set(ByVal Value As String)
            If Integer.Parse(Value) <> Nothing Then
                If (CInt(Value.Trim) <= 65535 And CInt(Value.Trim) >= 0) Then
                    lPuertoEscucha = Value
                End If
            Else
                Throw New Exception("valor invalido para un puerto")
            End If
        End Set
    End Property
    Public Sub Escuchar()

        'Ponemos a escuchar nuestra instancia
        ltcpLsn = New TcpListener(CInt(PuertoDeEscucha))
        ltcpLsn.Start(lConexionesPermitidas)

        'Creamos el Thread de escucha'
        tcpThd = New Thread(AddressOf EsperarCliente)
        tcpThd.Name = PuertoDeEscucha
        tcpThd.Start()

        lthreadConexionesDenegadas = New Thread(AddressOf limpiarConexionesInactivas)
        lthreadConexionesDenegadas.Start()
        'Como esperamos nuevos clientes en nuestro Thread '
        'esta unica intruccion en este bloque '

    End Sub
    Public Function ObtenerDatos(ByVal IDCliente As IPEndPoint) As String
        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)

        ObtenerDatos = infoDelCliente.UltimosDatosRecibidos
    End Function
    Public Sub Cerrar(ByVal IDCliente As IPEndPoint)

        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)

        infoDelCliente.Socket.Close()

    End Sub
    Public Sub Cerrar()
        'Cerrar todos los sockets abiertos
        Dim infoDelCliente As InfoDeUnCliente
        Dim listaclientes As New List(Of EndPoint)
        Dim nuevacliete As EndPoint
        For Each infoDelCliente In lClientes.Values
            listaclientes.Add(infoDelCliente.Socket.RemoteEndPoint)
        Next
        For Each nuevacliete In listaclientes
            Cerrar(CType(nuevacliete, IPEndPoint))
        Next
        listaclientes = Nothing
    End Sub
    Public Sub EnviarCadenaConexion(ByVal IDCliente As IPEndPoint)

        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)

        'Se agrega el 1| creando el tipo del(mensaje a enviar
        infoDelCliente.Socket.Send(System.Text.Encoding.ASCII.GetBytes("1|" + lCadenaConexionBD))


    End Sub
    Public Sub EnviarConexionDenegada(ByVal IDCliente As IPEndPoint)

        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)

        infoDelCliente.Socket.Send(System.Text.Encoding.ASCII.GetBytes("3|CONEXION_DENEGADA"))


    End Sub
    Public Sub EnviarSaludo(ByVal IDCliente As IPEndPoint)

        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)

        'Se agrega el 2| creando el tipo del(mensaje a enviar
        infoDelCliente.Socket.Send(System.Text.Encoding.ASCII.GetBytes("2|SALUDAME"))
    End Sub
    Public Sub AsignarIdAplicacion(ByVal IDCliente As IPEndPoint, ByVal idAplicacion As Integer)
        Try
            SyncLock lClientes
                Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)
                'Seteamos el proceso activo actualmente
                infoDelCliente.lidProcesoActual = idAplicacion
            End SyncLock
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Metodos auxiliares"
    'Metodo usado por el Thread para leer los mensajes que llegan'
    Private Sub EsperarCliente()
        While True
            Dim infocliente As SocketServidorCls.InfoDeUnCliente
            'Nos quedamos trabados aqui hasta que llegue un nuevo cliente'
            infocliente.Socket = ltcpLsn.AcceptSocket()
            'Creamos un Thread y le pasamos el metodo que'
            'se va a encargar de leer el NetworkStream'
            IDClienteActual = infocliente.Socket.RemoteEndPoint
            infocliente.Thread = New Thread(AddressOf LeerSocket)

            SyncLock Me
                Dim puedeConectarse As Boolean = lConexionesActivas < lConexionesPermitidas And lConexionesPermitidas <= lMaximoConexiones
                Dim noExisteIPEnListaClientes As Boolean = Not lClientes.ContainsKey(IDClienteActual)
                Dim verMismaIP As Boolean = False
                Dim listaDeClaves As ICollection = lClientes.Keys
                For Each nuevaClave As IPEndPoint In listaDeClaves
                    If nuevaClave.Address.ToString = IDClienteActual.Address.ToString Then
                        verMismaIP = True
                        Exit For
                    End If
                Next
                If (Not verMismaIP And (puedeConectarse And noExisteIPEnListaClientes)) Or lUsuariosIlimitados Then
                    'Agregamos al hashtable'
                    lClientes.Add(IDClienteActual, infocliente)
                    'Disparamos el evento de nueva conexion'
                    RaiseEvent NuevaConexion(IDClienteActual)
                    'Iniciamos el Unico Thread que maneja'
                    'la comunicacion con el cliente actual'
                    infocliente.Thread.Start()
                    lConexionesActivas = lConexionesActivas + 1
                Else
                    'Denegamos la conexion'
                    'Disparamos el evento de Conexion denegada'
                    Dim misIpEndPointMalo As String = IDClienteActual.Address.ToString()
                    SyncLock lconexionesDenegadas
                        'Adiciona la conexion denegada para eliminarla cuando se desocupe un espacio
                        lconexionesDenegadas.Add(infocliente.Socket)
                    End SyncLock
                    RaiseEvent conexionDenegada(IDClienteActual, IIf(verMismaIP, "ya hay una licencia activa para este equipo", "no hay licencias disponibles"))
                    Dim mensajeDenegacion As Byte() = System.Text.Encoding.ASCII.GetBytes("3|CONEXION_DENEGADA")
                    infocliente.Socket.Send(mensajeDenegacion, mensajeDenegacion.Length, SocketFlags.None)
                End If
            End SyncLock


        End While
    End Sub

    Private Sub LeerSocket()
        Dim lenviados As Integer = 0
        Dim IpDelCliente As IPEndPoint = IDClienteActual
        Dim infoDelCliente As InfoDeUnCliente = lClientes(IpDelCliente)
        Dim buffer As Byte()
        While True
            If infoDelCliente.Socket.Connected Then
                buffer = New Byte(2048) {}
                Try

                    'Tratamos de leer del NS'
                    lenviados = infoDelCliente.Socket.Receive(buffer, buffer.Length, SocketFlags.None)

                    If lenviados > 0 Then
                        'Donde texto se divide cuando hay un |'
                        Dim contenidoDelMensaje As String = "|"
                        'Se quitan los caracteres nulos para evitar basura binaria
                        Dim textoPartido() As String = Replace(System.Text.Encoding.ASCII.GetString(buffer), vbNullChar, "").Split(contenidoDelMensaje)
                        Dim tipoMensaje As Integer
                        If (textoPartido.Length >= 2 And Integer.TryParse(textoPartido(0), tipoMensaje)) Then
                            infoDelCliente.UltimosDatosRecibidos = textoPartido(1)
                            lClientes(IpDelCliente) = infoDelCliente
                            Select Case textoPartido.Length
                                Case 2 'ES EL LLAMADO MAS COMUN CON EL PERFIL Y LA INFORMACION'
                                    RaiseEvent DatosRecibidos(IpDelCliente, tipoMensaje, "")
                                Case 3 'SI HAY ALGUN OTRO PARAMETRO ADICIONAL AL TIPO'
                                    RaiseEvent DatosRecibidos(IpDelCliente, tipoMensaje, textoPartido(2))
                            End Select

                        End If
                    Else
                        'Cerramos'
                        Cerrar(IpDelCliente)
                        RaiseEvent ConexionTerminada(IpDelCliente)
                        Exit While
                    End If
                Catch ex As Exception
                    'Si el usuario cerro la conexion asincronicamente se trata de limpiar entradas al hastable
                    'para no generar inconsistencias
                    If (Not infoDelCliente.Socket.Connected) Then
                        Cerrar(IpDelCliente)
                        RaiseEvent ConexionTerminada(IpDelCliente)
                        Exit While
                    End If
                End Try
            End If

        End While
        'Leemos hasta que el socket no este disponible'

        'Metodo invocado internamente para cerrar el thread antes de cerrar el NS'
        CerrarThread(IpDelCliente)

    End Sub
    Private Sub CerrarThread(ByVal IDCliente As IPEndPoint)

        Dim infoDelCliente As InfoDeUnCliente = lClientes(IDCliente)


        'Abortamos el Thread para un cliente en particular'

        Try
            infoDelCliente.Thread.Abort()
            lConexionesActivas = lConexionesActivas - 1
        Catch ex As Exception
            'Quitamos la referencia de este cliente'
            'El bloque synclock bloquea el objeto '
            'este socket que estamos manipulando y'
            'no deja que otro thread lo toque mientras duramos aqui'
            SyncLock Me
                lClientes.Remove(IDCliente)
                lConexionesActivas = lConexionesActivas - 1
            End SyncLock
        End Try
    End Sub

    Private Sub limpiarConexionesInactivas()
        Do While True
            'Cerrar todas las conexiones denegadas'
            SyncLock lconexionesDenegadas
                For Each lconexion As Socket In lconexionesDenegadas
                    If lconexion.Connected Then
                        lconexion.Close()
                    End If
                Next

                lconexionesDenegadas.Clear()
            End SyncLock

            SyncLock lClientes
            End SyncLock
            'Dormimos el thread 20 segundos
            Dim sleeptime As New TimeSpan(0, 0, 20)
            System.Threading.Thread.Sleep(sleeptime)
        Loop

    End Sub

    Private Sub SocketServidorCls_ConexionTerminada(ByVal IDTerminal As System.Net.IPEndPoint) Handles Me.ConexionTerminada
    End Sub
#End Region

End Class

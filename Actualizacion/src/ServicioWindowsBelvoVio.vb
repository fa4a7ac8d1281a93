Imports Torvavan.ConexionSQL
Imports Microsoft.Win32
Imports System.Net
Imports System.IO
Imports ModuloCatalogos

Public Class ServicioWindowsBelvoVio

    ' Declaraciones WithEvents son útiles para los orígenes de bloqueos/desbloqueo de eventos.
    Private WithEvents temporizador As System.Timers.Timer
    Private WithEvents temporizadorArchivos As System.Timers.Timer
    Dim intervalo As Integer = 43200000
    Dim intervaloArchivos As Integer = 900000
    Dim lConexion As Conexion
    Dim lsPathArchivosConexion As String = ""
    Dim Ejemplo As New System.Diagnostics.EventLogEntryType
    Dim numeroLicencia As String
    Dim Ejecucion As Boolean = False
    Private ReadOnly bloqueoEjecucion As New Object

    Public Sub New()

        MyBase.New()

        'This call is required by the Component Designer.
        Me.InitializeComponent()

        'Add your own initialization code after the InitializeComponent() call.
        If Not System.Diagnostics.EventLog.SourceExists("PharmacySource") Then
            System.Diagnostics.EventLog.CreateEventSource("PharmacySource", _
                "PharmacyLog")
        End If
        PharmacyLog.Source = "PharmacySource"
        PharmacyLog.Log = "PharmacyLog"

        Try
            PharmacyLog.ModifyOverflowPolicy(Diagnostics.OverflowAction.OverwriteAsNeeded, 1)
        Catch ex As NotSupportedException
            'el registro de eventos de Mono no maneja la política de desbordamiento
        End Try

        lConexion = New Torvavan.ConexionSQL.Conexion

        Me.CanStop = True
        Me.CanPauseAndContinue = True

        temporizador = New System.Timers.Timer(6000)
        temporizador.Start()
        temporizadorArchivos = New System.Timers.Timer(600000)
        temporizadorArchivos.Start()

    End Sub

    Protected Overrides Sub OnStart(ByVal args() As String)

        PharmacyLog.WriteEntry("Se ha iniciado el servicio de windows BelvoVio")
        If temporizador IsNot Nothing Then temporizador.Dispose()
        temporizador = New System.Timers.Timer(10000)
        temporizador.Start()

        If temporizadorArchivos IsNot Nothing Then temporizadorArchivos.Dispose()
        temporizadorArchivos = New System.Timers.Timer(intervaloArchivos)
        temporizadorArchivos.Start()

    End Sub

    Protected Overrides Sub OnStop()

        PharmacyLog.WriteEntry("Se ha detenido el servicio de windows BelvoVio")
        temporizador.Stop()
        temporizadorArchivos.Stop()
    End Sub

    Protected Overrides Sub OnPause()
        temporizador.Stop()
        temporizadorArchivos.Stop()
    End Sub

    Protected Overrides Sub OnContinue()
        temporizador.Start()
        temporizadorArchivos.Start()
    End Sub

    Private Sub ejecutaTodo()
        Try
            Dim wsActualizacion As New ActualizacionWS.wsActualizacion
            Dim DTImagenesActualizacion As New ActualizacionWS.ImagenesDS.ImagenesDTDataTable
            Dim DSImagenesActualizacion As New ActualizacionWS.ImagenesDS
            Dim DTMensajesBanner As New DataTable
            Dim DSMensajesBanner As New DataSet
            Dim DTConfiguracionEnvios As New DataTable
            Dim DTResumenDiarioMovimientosEnvio As New DataTable()
            Dim DTProductos As New DataTable
            Dim DTServiciosActivos As New DataTable
            Dim DTResumenDiarioServicios As New DataTable
            Dim DTTiposServicio As New DataTable
            Dim DTServiciosBaseDatos As New DataTable
            Dim DSServiciosActivos As New DataSet
            Dim DTServiciosActivosT As New DataTable
            Dim DTServiciosComparar() As DataRow
            Dim DRConfiguracion() As DataRow
            Dim fechaUltimoEnvio As Date
            Dim intervaloHoras As Double
            Dim horasTranscurridas As Double
            Dim tipoLicencia As Integer

            wsActualizacion.Timeout = 600000

            If EstablecerConexionBD() = False Then
                temporizador.Enabled = True
                Return
            End If

            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            Dim fechaActual As DateTime = ClaseBase.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            'obtine la configuración de envíos
            Dim resultadoConfiguracion As Boolean = obtenerConfiguracionEnvios(DTConfiguracionEnvios, 1)

            If resultadoConfiguracion = False Then
                temporizador.Enabled = True
                Return
            End If
            'obtiene el resumen de movimientos
            Try
                DRConfiguracion = DTConfiguracionEnvios.Select("tipoMovimiento='resumenMovimientos'")
                If DRConfiguracion.Length > 0 Then
                    PharmacyLog.WriteEntry("Comienza el proceso de Resumen Diario.")
                    fechaUltimoEnvio = DRConfiguracion(0).Item("fechaUltimoEnvio")
                    intervaloHoras = DRConfiguracion(0).Item("intervaloHoras")
                    horasTranscurridas = DateDiff(DateInterval.Hour, fechaUltimoEnvio, fechaActual)
                    Dim serial As String = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)

                    Dim LicenciaRe As RegistryKey = Registry.LocalMachine
                    If IntPtr.Size = 8 Then
                        LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                    Else
                        LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                    End If
                    If LicenciaRe.GetValue("tipoLicencia") = 3 Then
                        tipoLicencia = 3
                    Else
                        tipoLicencia = 2
                    End If
                    PharmacyLog.WriteEntry("Se obtuvo el tipo de Licencia")
                    If horasTranscurridas >= intervaloHoras Then
                        PharmacyLog.WriteEntry("Ha pasado mas del tiempo de intervalo configurado.")

                        'si hay algo para actualizar lo de los datos del cliente lo actualiza
                        If traeDatosActualizarDatosCliente() Then
                            PharmacyLog.WriteEntry("Se va a actualizar la información del cliente.")
                            Dim DTDatosCliente As New ActualizacionWS.ClientesDS.ClientesDTDataTable

                            If traeDatosCliente(DTDatosCliente) Then
                                DTDatosCliente.Rows(0)("tipoLicencia") = tipoLicencia
                                DTDatosCliente.AcceptChanges()
                                If wsActualizacion.ActualizaInformacionCliente(DTDatosCliente) Then
                                    PharmacyLog.WriteEntry("Actualiza la información del cliente.")
                                    GuardarActualizarDatosCliente(False)
                                Else
                                    PharmacyLog.WriteEntry("Datos Clientes. Error al tratar de actualizar informción del cliente " & Date.Now)
                                End If
                            End If
                        End If
                        'si fué licencia permanente actualiza la información.
                        If tipoLicencia = 2 Then
                            LlenaInformacion(fechaUltimoEnvio, DTResumenDiarioMovimientosEnvio, 1)
                            If DTResumenDiarioMovimientosEnvio.Rows.Count > 0 Then
                                PharmacyLog.WriteEntry("Si hay información pendiente.")
                                Dim Resultado1 As String = ""
                                Resultado1 = wsActualizacion.GuardaMovimientos(DTResumenDiarioMovimientosEnvio)
                                If Resultado1 = "OK" Then
                                    PharmacyLog.WriteEntry("Resumen Diario actualizado al servidor")
                                    ActualizarInformacion("resumenMovimientos", fechaUltimoEnvio, 1)
                                Else
                                    PharmacyLog.WriteEntry("Resumen de Movimientos. " & Resultado1 & " " & Date.Now)
                                End If
                            Else
                                PharmacyLog.WriteEntry("No hay información para enviar del resumen diario. Fecha: " & Date.Now)
                            End If

                        End If
                    End If
                End If
                PharmacyLog.WriteEntry("Termina proceso de resumen diario.")
            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de enviar el resumen de movimientos. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
            End Try


            Try
                PharmacyLog.WriteEntry("Comienza proceso de actualización del catálogo de productos.")
                Dim serial1 As String = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                Dim licenciaCat As RegistryKey = Registry.LocalMachine
                If IntPtr.Size = 8 Then
                    licenciaCat = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial1, RegistryKeyPermissionCheck.ReadSubTree)
                Else
                    licenciaCat = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial1, RegistryKeyPermissionCheck.ReadSubTree)
                End If

                If licenciaCat.GetValue("tipoLicencia") = 3 Then
                    tipoLicencia = 3
                Else
                    tipoLicencia = 2
                End If

                If tipoLicencia = 2 Then
                    PharmacyLog.WriteEntry("Se obtuvo el tipo de licencia y es permanente.")
                    Dim ciclo As Boolean = True
                    While ciclo
                        LlenaInformacion(fechaUltimoEnvio, DTProductos, 2)
                        If DTProductos.Rows.Count > 0 Then
                            Dim Resultado As String = ""
                            PharmacyLog.WriteEntry("Se actualizarán los productos faltantes.")
                            DTProductos.TableName = "catalogoProductos"
                            Resultado = wsActualizacion.ActualizaCatalogo(DTProductos)
                            If Resultado = "OK" Then
                                PharmacyLog.WriteEntry("Productos actualizados.")
                                ActualizarProductos(1)
                            Else
                                PharmacyLog.WriteEntry("Catálogo de Productos. " & Resultado & " " & Date.Now)
                                ciclo = False
                            End If
                        Else
                            ciclo = False
                        End If
                    End While
                End If
                PharmacyLog.WriteEntry("Termina el proceso del catálogo de productos.")
            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de actualizar el catálogo de productos. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
            End Try

            'proceso para los servicios electrónicos (pagos y tae)
            Try
                DRConfiguracion = DTConfiguracionEnvios.Select("tipoMovimiento='resumenServiciosElec'")

                If DRConfiguracion.Length > 0 Then
                    PharmacyLog.WriteEntry("Inicia proceso de servicios electrónicos activos, tae y pago de servicios")
                    fechaUltimoEnvio = DRConfiguracion(0).Item("fechaUltimoEnvio")
                    intervaloHoras = DRConfiguracion(0).Item("intervaloHoras")
                    horasTranscurridas = DateDiff(DateInterval.Hour, fechaUltimoEnvio, fechaActual)
                    Dim serial As String = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)

                    Dim LicenciaRe As RegistryKey = Registry.LocalMachine
                    If IntPtr.Size = 8 Then
                        LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                    Else
                        LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                    End If
                    If LicenciaRe.GetValue("tipoLicencia") = 3 Then
                        tipoLicencia = 3
                    Else
                        tipoLicencia = 2
                    End If
                    PharmacyLog.WriteEntry("Se obtuvo el tipo de Licencia")
                    If horasTranscurridas >= intervaloHoras Then
                        PharmacyLog.WriteEntry("Ha pasado mas del tiempo de intervalo configurado.")

                        LlenaInformacion(fechaUltimoEnvio, DTServiciosActivos, 3)
                        If DTServiciosActivos.Rows.Count > 0 Then
                            Dim Resultado As String = ""
                            PharmacyLog.WriteEntry("Se actualizará el estatus de los servicios.")
                            DTServiciosActivos.TableName = "serviciosActivos"
                            Resultado = wsActualizacion.actualizaServiciosActivos(DTServiciosActivos)
                            If Resultado = "OK" Then
                                PharmacyLog.WriteEntry("Estatus servicios actualizados.")
                            Else
                                PharmacyLog.WriteEntry("Catálogo de Servicios Electrónicos. " & Resultado & " " & Date.Now)
                            End If
                        End If
                        'si fué licencia permanente actualiza la información.
                        If tipoLicencia = 2 Then
                            LlenaInformacion(fechaUltimoEnvio, DTResumenDiarioServicios, 4)
                            If DTResumenDiarioServicios.Rows.Count > 0 Then
                                Dim Resultado1 As String = ""
                                PharmacyLog.WriteEntry("Si hay información pendiente.")

                                Resultado1 = wsActualizacion.GuardaMovimientosServiciosElectronicos(DTResumenDiarioServicios)
                                If Resultado1 = "OK" Then
                                    PharmacyLog.WriteEntry("Resumen Diario De Servicios actualizado")
                                    ActualizarInformacion("resumenServiciosElec", fechaUltimoEnvio, 3)
                                Else
                                    PharmacyLog.WriteEntry("Resumen Servicios Electrónicos. " & Resultado1 & " " & Date.Now)
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de obtener los servicios activos (TAE y Pagos).")
            End Try

            'obtine las imagenes
            Try
                DRConfiguracion = DTConfiguracionEnvios.Select("tipoMovimiento='imagenesPublicidad'")
                If DRConfiguracion.Length > 0 Then
                    fechaUltimoEnvio = DRConfiguracion(0).Item("fechaUltimoEnvio")
                    intervaloHoras = DRConfiguracion(0).Item("intervaloHoras")
                    horasTranscurridas = DateDiff(DateInterval.Hour, fechaUltimoEnvio, fechaActual)

                    If horasTranscurridas >= intervaloHoras Then

                        traeNombreImagenes(DTImagenesActualizacion)

                        Dim serial As String = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                        Dim LicenciaRe As RegistryKey = Registry.LocalMachine
                        If IntPtr.Size = 8 Then
                            LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                        Else
                            LicenciaRe = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & serial, RegistryKeyPermissionCheck.ReadSubTree)
                        End If
                        Dim tipoLicenciaImagenes As Integer
                        If LicenciaRe.GetValue("tipoLicencia") = 3 Then
                            tipoLicenciaImagenes = 3
                        Else
                            tipoLicenciaImagenes = 2
                        End If

                        DSImagenesActualizacion = wsActualizacion.ActualizaImagenes(DTImagenesActualizacion, tipoLicencia)

                        DSImagenesActualizacion.AcceptChanges()

                        If DSImagenesActualizacion.FotosPublicidadDT.Rows.Count > 0 Then
                            guardaImagenes(DSImagenesActualizacion.FotosPublicidadDT)
                        End If

                        For i As Integer = 0 To DTImagenesActualizacion.Rows.Count - 1
                            eliminaImagen(DTImagenesActualizacion.Item(i).nombreFoto)
                        Next

                        If DSImagenesActualizacion.FotosPublicidadDT.Rows.Count > 0 Or DTImagenesActualizacion.Rows.Count > 0 Then
                            ActualizarInformacion("imagenesPublicidad", fechaUltimoEnvio, 1)
                        End If

                    End If

                End If
            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de recibir las imagenes de publicidad. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
            End Try

            'obtiene los mensajes del banner (publicidad)
            Try
                DRConfiguracion = DTConfiguracionEnvios.Select("tipoMovimiento='mensajesBanner'")
                If DRConfiguracion.Length > 0 Then
                    fechaUltimoEnvio = DRConfiguracion(0).Item("fechaUltimoEnvio")
                    intervaloHoras = DRConfiguracion(0).Item("intervaloHoras")
                    horasTranscurridas = DateDiff(DateInterval.Hour, fechaUltimoEnvio, fechaActual)
                    If horasTranscurridas >= intervaloHoras Then
                        traeMensajes(DTMensajesBanner)
                        DSMensajesBanner = wsActualizacion.ActualizaMensajesBanner()
                        If DTMensajesBanner.Rows.Count > 0 Or DSMensajesBanner.Tables(0).Rows.Count > 0 Then
                            If DTMensajesBanner.Rows.Count <> DSMensajesBanner.Tables(0).Rows.Count Then
                                guardaMensajes(DSMensajesBanner.Tables(0))
                                'actualiza la información
                                ActualizarInformacion("mensajesBanner", fechaUltimoEnvio, 1)
                            Else
                                For i As Integer = 0 To DTMensajesBanner.Rows.Count - 1
                                    If DTMensajesBanner.Rows(i).Item(0) <> DSMensajesBanner.Tables(0).Rows(i).Item(0) Then
                                        guardaMensajes(DSMensajesBanner.Tables(0))
                                        'actualiza la información
                                        ActualizarInformacion("mensajesBanner", fechaUltimoEnvio, 1)
                                        Exit For
                                    End If
                                Next
                            End If

                        End If


                    End If

                End If
            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de recibir los mensajes banner. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
            End Try

            Try
                traeServicios(DTServiciosBaseDatos)
                DSServiciosActivos = wsActualizacion.ActualizaServicios()

                If DTServiciosBaseDatos.Rows.Count > 0 Or DSServiciosActivos.Tables(0).Rows.Count > 0 Then

                    If DTServiciosBaseDatos.Rows.Count = 0 And DSServiciosActivos.Tables(0).Rows.Count > 0 Then
                        guardaServicios(1, DSServiciosActivos.Tables(0))
                    ElseIf DTServiciosBaseDatos.Rows.Count > 0 Then
                        For i As Integer = 0 To DSServiciosActivos.Tables(0).Rows.Count - 1
                            DTServiciosComparar = DTServiciosBaseDatos.Select("codigoServicioElectronico= " & DSServiciosActivos.Tables(0).Rows(i).Item(0))

                            If DTServiciosComparar.Length > 0 Then 'verificando si se modifico algun dato
                                If DTServiciosComparar(0).Item(1) = DSServiciosActivos.Tables(0).Rows(i).Item(1) Then
                                    If DTServiciosComparar(0).Item(2) <> DSServiciosActivos.Tables(0).Rows(i).Item(2) Then GoTo update
                                    If DTServiciosComparar(0).Item(3) <> DSServiciosActivos.Tables(0).Rows(i).Item(3) Then GoTo update
                                    If DTServiciosComparar(0).Item(4) <> DSServiciosActivos.Tables(0).Rows(i).Item(4) Then GoTo update
                                    If DTServiciosComparar(0).Item(5) <> DSServiciosActivos.Tables(0).Rows(i).Item(5) Then GoTo update
                                    If DTServiciosComparar(0).Item(6) <> DSServiciosActivos.Tables(0).Rows(i).Item(6) Then GoTo update
                                    If DTServiciosComparar(0).Item(7) <> DSServiciosActivos.Tables(0).Rows(i).Item(7) Then GoTo update
                                    If DTServiciosComparar(0).Item(8) <> DSServiciosActivos.Tables(0).Rows(i).Item(8) Then GoTo update
                                    If DTServiciosComparar(0).Item(9) <> DSServiciosActivos.Tables(0).Rows(i).Item(9) Then GoTo update
                                    If DTServiciosComparar(0).Item(10) <> DSServiciosActivos.Tables(0).Rows(i).Item(10) Then GoTo update
                                    If DTServiciosComparar(0).Item(11) <> DSServiciosActivos.Tables(0).Rows(i).Item(11) Then GoTo update
                                    If DTServiciosComparar(0).Item(12) <> DSServiciosActivos.Tables(0).Rows(i).Item(12) Then GoTo update
                                    If DTServiciosComparar(0).Item(13) <> DSServiciosActivos.Tables(0).Rows(i).Item(13) Then GoTo update
                                    If DTServiciosComparar(0).Item(14) <> DSServiciosActivos.Tables(0).Rows(i).Item(14) Then GoTo update
                                    'se cumple que es el mismo registro
                                    Continue For
                                End If
update:
                                ActualizaServicios(DSServiciosActivos.Tables(0).Rows(i).Item(0), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(1), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(2), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(3), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(4), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(5), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(6), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(7), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(8), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(9), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(10), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(11), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(12), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(13), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(14), _
                                                   2)

                            Else ' se agrega el produco nuevo, ya que no existe en la base
                                ActualizaServicios(DSServiciosActivos.Tables(0).Rows(i).Item(0), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(1), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(2), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(3), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(4), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(5), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(6), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(7), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(8), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(9), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(10), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(11), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(12), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(13), _
                                                   DSServiciosActivos.Tables(0).Rows(i).Item(14), _
                                                   1)
                            End If

                        Next

                    End If

                End If

            Catch ex As Exception
                PharmacyLog.WriteEntry("Error al tratar de actualizar los servicios de telefonicas " & ex.ToString(), EventLogEntryType.Warning, 1)
            End Try

            Ejecucion = False
            If lConexion.Conection.State = ConnectionState.Open Then
                lConexion.Conection.Close()
            End If
            lConexion = Nothing

        Catch ex As Exception
            PharmacyLog.WriteEntry("Error al tratar de ejecutar la sincronización. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
        End Try
    End Sub

    Public Function EstablecerConexionBD() As Boolean
        Try
            Dim cadenaConexion As String = obtenerCadenaConexion()
            If cadenaConexion.Length > 0 Then
                lConexion = New Conexion(cadenaConexion)
                PharmacyLog.WriteEntry("Funciona bien metodo: Establecer Conexion")
                Return True
            Else
                PharmacyLog.WriteEntry("Truena metodo: Establecer conexion")
                Return False
            End If


        Catch ex As Exception
            PharmacyLog.WriteEntry("Error al tratar de establecer la conexión. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    'obtiene la configuraciion de envios (resumen,catalogo, etc), regresa falso si no encuentra informacion
    Public Function obtenerConfiguracionEnvios(ByRef DT As DataTable, ByVal opcion As Integer) As Boolean
        Try
            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            DT = New DataTable
            ClaseBase.traeDatos("conConfiguracionEnviosCnf", "upCHoras", DT, 1)
            If Not lConexion.Conection.State = ConnectionState.Closed Then
                lConexion.Conection.Close()
            End If
            If DT.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la configuracion de los envios.", ex)
        End Try
    End Function
    'consulta la información pendiente de enviar según la opción (resumen, productos, servicios)
    Public Function LlenaInformacion(ByVal fechaUltimoMovimiento As DateTime, ByRef DTTabla As DataTable, ByVal opcion As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upCResumenDiarioMovimientos"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .Parameters.Add("@Opcion", SqlDbType.Int).Value = opcion
                .Parameters.Add("@fechaUltimoMovimiento", SqlDbType.DateTime).Value = fechaUltimoMovimiento
            End With
            lConexion.ExecSPQuery(DTTabla)
            If Not lConexion.Conection.State = ConnectionState.Closed Then
                lConexion.Conection.Close()
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la configuración para las importaciones y exportaciones al FTP.", ex)
        End Try
    End Function

    Public Function guardaImagenes(ByVal DTTabla As DataTable) As Boolean
        Try

            Dim row As DataRow
            With lConexion.Command
                .CommandText = "dbo.upICnfFotosPublicidad"
                .CommandType = CommandType.StoredProcedure

                For Each row In DTTabla.Rows
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@nombreFoto", SqlDbType.VarChar, 50).Value = row("nombreFoto")
                        .Add("@foto", SqlDbType.Image).Value = row("foto")
                    End With
                    lConexion.ExecSPNonQuery()
                Next

            End With

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function eliminaImagen(ByVal nombreFoto As String, Optional ByVal todas As Boolean = False) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upECnfFotosPublicidad"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@nombreFoto", SqlDbType.VarChar, 50).Value = nombreFoto
                    .Add("@opcion", SqlDbType.TinyInt).Value = IIf(todas = True, 1, 2)
                End With

                lConexion.ExecSPNonQuery()

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de eliminar una imagen", ex)
        End Try
    End Function

    Private Function traeNombreImagenes(ByRef nombreImagenes As DataTable) As Boolean
        Try
            Dim sucursalSoloLocales As Boolean = True

            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            ClaseBase.traeDatos("cnfFotosPublicidad", _
                                "upCFotosPublicidad", _
                                nombreImagenes, _
                                3)

            If Not lConexion.Conection.State = ConnectionState.Closed Then
                lConexion.Conection.Close()
            End If

            If nombreImagenes.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el nombre de las imagenes", ex)
        End Try
    End Function

    Public Function ActualizarInformacion(ByVal tipoMovimiento As String, ByVal fechaUltimoEnvio As DateTime, ByVal opcion As Integer) As Boolean
        Try
            Dim sucursalSoloLocales As Boolean = True
            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)

            ClaseBase.afectarBD("conConfiguracionEnviosCnf", _
                                "upMconResumenDiarioMovimientos", _
                                "", _
                                opcion, _
                                "tipoMovimiento", tipoMovimiento, _
                                "fechaUltimoEnvio", fechaUltimoEnvio)

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar la información en la tabla de resumen diario", ex)
        End Try
    End Function

    Public Function ActualizarProductos(ByVal opcion As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upMProductosEnviados"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar la información en la tabla de resumen diario", ex)
        End Try
    End Function

#Region "Servicios Bancarios"


    Private Function traeMensajes(ByRef DTMensajes As DataTable) As Boolean
        Try
            DTMensajes = New DataTable
            With lConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upCMensajesBanner"
                End With

                lConexion.ExecSPQuery(DTMensajes)

                If Not lConexion.Conection.State = ConnectionState.Closed Then
                    lConexion.Conection.Close()
                End If

                Return DTMensajes.Rows.Count > 0
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los mensajes del banner.", ex)
        End Try
    End Function

    Private Function guardaMensajes(ByVal DTMensajes As DataTable) As Boolean
        Try
            Dim sucursalSoloLocales As Boolean = True
            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            Dim row As DataRow

            ClaseBase.afectarBD("cnfMensajesBanner", _
                               "upEMensajesBanner", _
                               "", _
                               1)

            For Each row In DTMensajes.Rows
                ClaseBase.afectarBD("cnfMensajesBanner", _
                                    "upIMensajesBanner", _
                                    "", _
                                    0, _
                                    "mensajeBanner", row("mensajeBanner"))

            Next


            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar los mensajes del banner.", ex)
        End Try
    End Function
#End Region

#Region "ServiciosElectronicos"

    Private Function traeServicios(ByRef DTServicios As DataTable) As Boolean
        Try
            DTServicios = New DataTable
            With lConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()

                    With .Parameters
                        .Add("@codigoServicioElectronico", SqlDbType.Int).Value = 0
                        .Add("@telefonica", SqlDbType.Int).Value = 0
                        .Add("@Proveedor", SqlDbType.Int).Value = 0
                        .Add("@opcion", SqlDbType.TinyInt).Value = 8
                    End With

                    .CommandText = "dbo.upCServiciosElectronicos"
                End With

                lConexion.ExecSPQuery(DTServicios)

                If Not lConexion.Conection.State = ConnectionState.Closed Then
                    lConexion.Conection.Close()
                End If

                Return DTServicios.Rows.Count > 0
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer las telefonicas locales.", ex)
        End Try
    End Function

    Public Function guardaServicios(ByVal opcion As Integer, ByVal DTTabla As DataTable) As Boolean
        Try

            Dim row As DataRow
            With lConexion.Command
                .CommandText = "dbo.upICatServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure

                For Each row In DTTabla.Rows
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoServicioElectronico", SqlDbType.Int).Value = 0
                        .Add("@SKU", SqlDbType.VarChar, 13).Value = row("SKU")
                        .Add("@descripcion", SqlDbType.NVarChar, 50).Value = row("descripcion")
                        .Add("@tipoServicioTAE", SqlDbType.Bit).Value = row("tipoServicioTAE")
                        .Add("@telefonica", SqlDbType.TinyInt).Value = row("telefonica")
                        .Add("@proveedor", SqlDbType.TinyInt).Value = row("proveedor")
                        .Add("@importe", SqlDbType.Money).Value = row("importe")
                        .Add("@tasaIVA", SqlDbType.SmallMoney).Value = row("tasaIVA")
                        .Add("@cobrarComision", SqlDbType.Bit).Value = row("cobrarComision")
                        .Add("@importeComision", SqlDbType.Money).Value = row("importeComision")
                        .Add("@tasaIVAComision", SqlDbType.SmallMoney).Value = row("tasaIVAComision")
                        .Add("@longitudReferencia", SqlDbType.TinyInt).Value = row("longitudReferencia")
                        .Add("@caracteresPermitidosReferencia", SqlDbType.NVarChar, 100).Value = row("caracteresPermitidosReferencia")
                        .Add("@status", SqlDbType.Char, 1).Value = row("status")
                        .Add("@proveedorServicio", SqlDbType.Int).Value = row("proveedorServicio")
                        .Add("@direccionIP", SqlDbType.VarChar, 15).Value = ""
                        .Add("@numeroPuerto", SqlDbType.Int).Value = 0
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lConexion.ExecSPNonQuery()
                Next

            End With

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ActualizaServicios(ByVal codigoServicioElectronico As Integer, _
                                      ByVal SKU As String, _
                                      ByVal descripcion As String, _
                                      ByVal tipoServicioTAE As Byte, _
                                      ByVal telefonica As Short, _
                                      ByVal proveedor As Short, _
                                      ByVal importe As Double, _
                                      ByVal tasaIVA As Double, _
                                      ByVal cobrarComision As Byte, _
                                      ByVal importeComision As Double, _
                                      ByVal tasaIVAComision As Double, _
                                      ByVal longitudReferencia As Integer, _
                                      ByVal caracteresPermitidosReferencia As String, _
                                      ByVal status As String, _
                                      ByVal proveedorServicio As Short, _
                                      ByVal opcion As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upICatServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@SKU", SqlDbType.VarChar, 13).Value = SKU
                    .Add("@descripcion", SqlDbType.NVarChar, 50).Value = descripcion
                    .Add("@tipoServicioTAE", SqlDbType.Bit).Value = tipoServicioTAE
                    .Add("@telefonica", SqlDbType.TinyInt).Value = telefonica
                    .Add("@proveedor", SqlDbType.TinyInt).Value = proveedor
                    .Add("@importe", SqlDbType.Money).Value = importe
                    .Add("@tasaIVA", SqlDbType.SmallMoney).Value = tasaIVA
                    .Add("@cobrarComision", SqlDbType.Bit).Value = cobrarComision
                    .Add("@importeComision", SqlDbType.Money).Value = importeComision
                    .Add("@tasaIVAComision", SqlDbType.SmallMoney).Value = tasaIVAComision
                    .Add("@longitudReferencia", SqlDbType.TinyInt).Value = longitudReferencia
                    .Add("@caracteresPermitidosReferencia", SqlDbType.NVarChar, 100).Value = caracteresPermitidosReferencia
                    .Add("@status", SqlDbType.Char, 1).Value = status
                    .Add("@proveedorServicio", SqlDbType.Int).Value = proveedorServicio
                    .Add("@direccionIP", SqlDbType.VarChar, 15).Value = ""
                    .Add("@numeroPuerto", SqlDbType.Int).Value = 0
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    Private Function traeDatosActualizarDatosCliente() As Boolean
        Try

            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            Dim DTRegistro As New DataTable

            ClaseBase.traeDatos("cnfRegistroProducto", _
                                "upCRegistroProducto", _
                                DTRegistro, _
                                1)

            If DTRegistro.Rows.Count > 0 Then
                If CBool(DTRegistro.Rows(0).Item("actualizarDatosCliente")) Then
                    Return True
                Else
                    If Not lConexion.Conection.State = ConnectionState.Closed Then
                        lConexion.Conection.Close()
                    End If
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si se deben actualizar los datos del cliente", ex)
        End Try
    End Function

    Private Function traeDatosCliente(ByRef dtDatosCliente As DataTable) As Boolean
        Try
            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            With lConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upCDatosCliente"
                    With .Parameters
                        .Clear()
                        .Add("@opcion", SqlDbType.TinyInt).Value = 1
                    End With
                End With
                lConexion.ExecSPQuery(dtDatosCliente)
                If Not lConexion.Conection.State = ConnectionState.Closed Then
                    lConexion.Conection.Close()
                End If
                dtDatosCliente.Columns("tipoLicencia").ReadOnly = False
                Return dtDatosCliente.Rows.Count > 0
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del cliente", ex)
        End Try
    End Function

    Private Function GuardarActualizarDatosCliente(ByVal actualizar As Boolean) As Boolean
        Try
            Dim ClaseBase As New ProyectoBase.ClaseBase(lConexion)
            Dim iResultado As Integer = 0
            iResultado = ClaseBase.afectarBD("cnfRegistroProducto", _
                                             "upMRegistroProducto", _
                                             "", _
                                             2, _
                                             "actualizarDatosCliente", actualizar)

            Return iResultado > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar los datos del cliente", ex)
        End Try
    End Function

    Private Function obtenerCadenaConexion() As String
        Try
            Dim Datos As New Torvavan.TI.CalleRo.DataCripto("torvavan")
            Dim servidor As String = ""
            Dim baseDatos As String = ""
            Dim autentificacionWindows As Boolean = True
            Dim usuarioSQL As String = ""
            Dim contraseñaSQL As String = ""
            Dim Registro As RegistryKey

            If IntPtr.Size = 8 Then
                Registro = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio\ConexionSQL", RegistryKeyPermissionCheck.ReadSubTree)
            Else
                Registro = Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio\ConexionSQL", RegistryKeyPermissionCheck.ReadSubTree)
            End If


            servidor = Registro.GetValue("servidorSQL", "").ToString
            baseDatos = Registro.GetValue("baseDatos", "").ToString
            autentificacionWindows = CBool(Registro.GetValue("autenticacionWindows", True).ToString)
            usuarioSQL = Registro.GetValue("usuarioSQL", "").ToString
            contraseñaSQL = Registro.GetValue("contraseñaSQL", "").ToString

            If (servidor <> "" And baseDatos <> "") Then

                If Not autentificacionWindows Then
                    If (usuarioSQL <> "" And contraseñaSQL <> "") Then
                        Return "Data Source = " & servidor & ";Initial Catalog = " & baseDatos & ";  User Id =  " & usuarioSQL & "; Password =  " & contraseñaSQL & "; Application Name = BelvoVio; Packet Size = 4096"
                    Else
                        Return ""
                    End If
                Else
                    Return "Integrated Security=SSPI; Data Source = " & servidor & "; Initial Catalog = " & baseDatos & "; Application Name = BelvoVio; Packet Size = 4096"
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            PharmacyLog.WriteEntry(ex.ToString)
            Return ""
        End Try
    End Function

    ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ''''''''''''''''''''''''''''CAMBIO DE PRECIOS ARCHIVOS''''''''''''''''''''''''''''''''
    ' ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Function integrarCambioPrecios() As Boolean
        Dim CodigoRelacionadoInicio As Integer
        Dim CodigoRelacionadoLongitud As Integer
        Dim PrecioPublicoInicio As Integer
        Dim PrecioPublicoLongitud As Integer
        Dim FacturaNumeroInicio As Integer
        Dim FacturaNumeroLongitud As Integer
        Dim PrecioFarmaciaInicio As Integer
        Dim PrecioFarmaciaLongitud As Integer
        Dim DescuentoFinancieroInicio As Integer
        Dim DescuentoFinancieroLongitud As Integer
        Dim AntibioticoInicio As Integer
        Dim AntibioticoLongitud As Integer
        Dim DescuentoOfertaInicio As Integer
        Dim DescuentoOfertaLongitud As Integer
        Dim PiezasConCargoInicio As Integer
        Dim PiezasConCargoLongitud As Integer
        Dim PiezasSinCargoInicio As Integer
        Dim PiezasSinCargoLongitud As Integer
        Dim LimitePiezasSinCargoInicio As Integer
        Dim LimitePiezasSinCargoLongitud As Integer
        Dim CodigoClienteInicio As Integer
        Dim CodigoClienteLongitud As Integer
        Dim TasaIVAInicio As Integer
        Dim TasaIVALongitud As Integer
        Dim FolioPedidoInicio As Integer
        Dim FolioPedidoLongitud As Integer

        Dim baseDatos As String
        Dim server As String
        Dim directorioLocal As String

        Dim codigoSucursal As Integer
        Dim codigoProveedor As Integer
        Dim DtDeta As ConfiguracionGeneralDS
        Dim Ftp As System.Net.FtpWebRequest
        Dim Resp As System.Net.FtpWebResponse
        Dim ftp_Res As System.IO.Stream
        Dim Fileftp As System.IO.FileStream
        Dim b(2047) As Byte
        Dim directoryName As String
        Dim fileName As String
        Dim directorioLocalFTP As String

        Try
            Dim NuevoString As String
            Dim NewInicio As Integer
            Dim NewFin As Integer
            Dim read As Integer

            Dim resultado As Boolean
            DtDeta = New ConfiguracionGeneralDS
            Dim integrado As Boolean = False
            PharmacyLog.WriteEntry("Se ha iniciado el proceso de extraccion de archivos para BelvoVio")
            If EstablecerConexionBD() = False Then
                Return False
            End If
            Dim configuracionGeneral As New ConfiguracionGeneral(lConexion)
            configuracionGeneral.FillData(1)
            codigoSucursal = configuracionGeneral.prCodigoSucursal

            Dim catalogoProveedores As New ModuloCatalogos.Proveedores(lConexion, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            resultado = catalogoProveedores.FillDataListado()
            If Not resultado Then
                PharmacyLog.WriteEntry("No hay proveedores en el listado")
                Return False
            End If
            For index As Integer = 0 To catalogoProveedores.prListadoDT.Rows.Count - 1
                PharmacyLog.WriteEntry("Recorriendo Proveedores" & (index + 1) & " de " & catalogoProveedores.prListadoDT.Rows.Count)
                configuracionGeneral.FillDataLayOut(configuracionGeneral.prCodigoSucursal, catalogoProveedores.prListadoDT.Item(index).codigoProveedor, DtDeta, 1)

                If DtDeta.LayOutCambioPreciosDT.Rows.Count > 0 AndAlso DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo <> "" Then
                    If DtDeta.LayOutCambioPreciosDT.Item(0).directorioFTP <> "" Then
                        If DtDeta.LayOutCambioPreciosDT.Item(0).usuarioFTP <> "" And DtDeta.LayOutCambioPreciosDT.Item(0).passwordFTP <> "" Then
                            Dim descargaPrecios As Boolean = True
                            'aqui obtiene el archivo de precios del FTP
                            Try
                                PharmacyLog.WriteEntry("Cambio de Precios. Buscando localmente")
                                If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo).Exists Then
                                    'Si ya existe el archivo entonces lo borta
                                    My.Computer.FileSystem.DeleteFile(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo)
                                    fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo)
                                Else
                                    directoryName = My.Computer.FileSystem.GetParentPath(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo)
                                    If Not My.Computer.FileSystem.DirectoryExists(directoryName) Then
                                        My.Computer.FileSystem.CreateDirectory(directoryName)
                                    End If
                                End If

                                PharmacyLog.WriteEntry("Intenta descargar el archivo de precios del FTP")
                                fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo)

                                If catalogoProveedores.prListadoDT.Rows(index).Item("nombreProveedor").ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then
                                    directorioLocalFTP = DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo
                                    Ftp = CType(WebRequest.Create(DtDeta.LayOutCambioPreciosDT.Item(0).directorioFTP & "/" & fileName), System.Net.FtpWebRequest)
                                    Ftp.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutCambioPreciosDT.Item(0).usuarioFTP, DtDeta.LayOutCambioPreciosDT.Item(0).passwordFTP)
                                    Ftp.KeepAlive = False
                                    Ftp.UseBinary = True
                                    Ftp.UsePassive = False
                                    Ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                                    'Se hace el request al recurso FTP y se guarda en el archivo local
                                    Try
                                        Resp = Nothing
                                        Fileftp = Nothing
                                        Resp = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
                                        ftp_Res = Resp.GetResponseStream()
                                        Fileftp = New System.IO.FileStream(directorioLocalFTP, IO.FileMode.Create)
                                        read = 0

                                        Do
                                            read = ftp_Res.Read(b, 0, b.Length)
                                            Fileftp.Write(b, 0, read)
                                            If read = 0 Then Exit Do
                                        Loop While True
                                        ftp_Res.Close()
                                        Fileftp.Flush()
                                        Fileftp.Close()
                                        ftp_Res.Close()
                                        Resp.Close()
                                    Finally
                                        If Fileftp IsNot Nothing Then Fileftp.Close()
                                        If Resp IsNot Nothing Then Resp.Close()
                                    End Try
                                Else
                                    Using client As New WebClient
                                        client.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutCambioPreciosDT.Item(0).usuarioFTP, DtDeta.LayOutCambioPreciosDT.Item(0).passwordFTP)
                                        client.Proxy = Nothing
                                        client.DownloadFile(DtDeta.LayOutCambioPreciosDT.Item(0).directorioFTP & "/" & fileName, DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo)
                                    End Using
                                End If

                                PharmacyLog.WriteEntry("Descargó el Archivo de Precios del FTP")
                                Threading.Thread.Sleep(10000)
                            Catch ex As Exception
                                descargaPrecios = False
                                PharmacyLog.WriteEntry("Error al descargar el archivo de precios del FTP. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
                            End Try

                            If descargaPrecios AndAlso DtDeta.LayOutCambioPreciosDT.Item(0).datos1 <> "" Then

                                'variables de integración
                                codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                directorioLocal = DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo
                                server = lConexion.Conection.DataSource
                                baseDatos = lConexion.Conection.Database

                                NuevoString = DtDeta.LayOutCambioPreciosDT.Item(0).datos1
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                CodigoRelacionadoInicio = NewInicio
                                CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutCambioPreciosDT.Item(0).datos3
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                PrecioPublicoInicio = NewInicio
                                PrecioPublicoLongitud = NewFin - NewInicio + 1

                                IntegraArchivoCambioDePrecios(codigoProveedor, baseDatos, directorioLocal, server, CodigoRelacionadoInicio, CodigoRelacionadoLongitud, PrecioPublicoInicio, PrecioPublicoLongitud)
                                'integracion con bulk
                                integrado = True
                            End If

                        End If
                    Else
                        PharmacyLog.WriteEntry("Cambio de Precios. Obtiene el archivo localmente")
                        If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo).Exists Then

                            If DtDeta.LayOutCambioPreciosDT.Item(0).datos1 <> "" Then

                                'variables de integración
                                codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                directorioLocal = DtDeta.LayOutCambioPreciosDT.Item(0).rutaArchivo
                                server = lConexion.Conection.DataSource
                                baseDatos = lConexion.Conection.Database

                                NuevoString = DtDeta.LayOutCambioPreciosDT.Item(0).datos1
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                CodigoRelacionadoInicio = NewInicio
                                CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutCambioPreciosDT.Item(0).datos3
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                PrecioPublicoInicio = NewInicio
                                PrecioPublicoLongitud = NewFin - NewInicio + 1

                                IntegraArchivoCambioDePrecios(codigoProveedor, baseDatos, directorioLocal, server, CodigoRelacionadoInicio, CodigoRelacionadoLongitud, PrecioPublicoInicio, PrecioPublicoLongitud)
                                'integracion con bulk
                                integrado = True
                            End If
                        End If
                    End If
                End If

                If DtDeta.LayOutPreciosPedidosDT.Rows.Count > 0 Then
                    'Busca el archivo en el FTP
                    If DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo <> "" Then
                        If DtDeta.LayOutPreciosPedidosDT.Item(0).directorioFTP <> "" Then
                            If DtDeta.LayOutPreciosPedidosDT.Item(0).usuarioFTP <> "" And DtDeta.LayOutPreciosPedidosDT.Item(0).passwordFTP <> "" Then
                                Dim descargaPedidos As Boolean = True
                                Try
                                    If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo).Exists Then
                                        'Si ya existe el archivo entonces lo borta
                                        My.Computer.FileSystem.DeleteFile(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo)
                                        fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo)
                                    Else
                                        directoryName = My.Computer.FileSystem.GetParentPath(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo)
                                        If Not My.Computer.FileSystem.DirectoryExists(directoryName) Then
                                            My.Computer.FileSystem.CreateDirectory(directoryName)
                                        End If
                                    End If
                                    fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo)

                                    If catalogoProveedores.prListadoDT.Rows(index).Item("nombreProveedor").ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then

                                        directorioLocalFTP = DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo
                                        Ftp = CType(WebRequest.Create(DtDeta.LayOutPreciosPedidosDT.Item(0).directorioFTP & "/" & fileName), System.Net.FtpWebRequest)
                                        Ftp.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutPreciosPedidosDT.Item(0).usuarioFTP, DtDeta.LayOutPreciosPedidosDT.Item(0).passwordFTP)
                                        Ftp.KeepAlive = False
                                        Ftp.UseBinary = True
                                        Ftp.UsePassive = False
                                        Ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                                        'Se hace el request al recurso FTP y se guarda en el archivo local
                                        Try
                                            Resp = Nothing
                                            Fileftp = Nothing
                                            Resp = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
                                            ftp_Res = Resp.GetResponseStream()
                                            Fileftp = New System.IO.FileStream(directorioLocalFTP, IO.FileMode.Create)
                                            read = 0

                                            Do
                                                read = ftp_Res.Read(b, 0, b.Length)
                                                Fileftp.Write(b, 0, read)
                                                If read = 0 Then Exit Do
                                            Loop While True
                                            ftp_Res.Close()
                                            Fileftp.Flush()
                                            Fileftp.Close()
                                            ftp_Res.Close()
                                            Resp.Close()
                                        Finally
                                            If Fileftp IsNot Nothing Then Fileftp.Close()
                                            If Resp IsNot Nothing Then Resp.Close()
                                        End Try
                                    Else

                                        Using client As New WebClient
                                            client.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutPreciosPedidosDT.Item(0).usuarioFTP, DtDeta.LayOutPreciosPedidosDT.Item(0).passwordFTP)
                                            client.Proxy = Nothing
                                            client.DownloadFile(DtDeta.LayOutPreciosPedidosDT.Item(0).directorioFTP & "/" & fileName, DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo)
                                        End Using
                                    End If
                                    Threading.Thread.Sleep(10000)
                                Catch ex As Exception
                                    descargaPedidos = False
                                    PharmacyLog.WriteEntry("Error al descargar el archivo de precios para pedidos del FTP. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
                                End Try

                                If descargaPedidos AndAlso DtDeta.LayOutPreciosPedidosDT.Item(0).datos1 <> "" Then

                                    'variables de integración
                                    codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                    directorioLocal = DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo
                                    server = lConexion.Conection.DataSource
                                    baseDatos = lConexion.Conection.Database

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos1
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoRelacionadoInicio = NewInicio
                                    CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos3
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PrecioFarmaciaInicio = NewInicio
                                    PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos4
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoFinancieroInicio = NewInicio
                                    DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos5
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    AntibioticoInicio = NewInicio
                                    AntibioticoLongitud = NewFin - NewInicio + 1

                                    IntegraArchivoPreciosPedidos(codigoProveedor, baseDatos, directorioLocal, server, _
                                                                 0, 0, CodigoRelacionadoInicio, CodigoRelacionadoLongitud, PrecioFarmaciaInicio, PrecioFarmaciaLongitud, _
                                                                 DescuentoFinancieroInicio, DescuentoFinancieroLongitud, AntibioticoInicio, AntibioticoLongitud)
                                    'integracion con bulk
                                    integrado = True
                                End If
                            End If

                        Else
                            If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo).Exists Then
                                If DtDeta.LayOutPreciosPedidosDT.Item(0).datos1 <> "" Then

                                    'variables de integración
                                    codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                    directorioLocal = DtDeta.LayOutPreciosPedidosDT.Item(0).rutaArchivo
                                    server = lConexion.Conection.DataSource
                                    baseDatos = lConexion.Conection.Database

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos1
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoRelacionadoInicio = NewInicio
                                    CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos3
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PrecioFarmaciaInicio = NewInicio
                                    PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos4
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoFinancieroInicio = NewInicio
                                    DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosPedidosDT.Item(0).datos5
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    AntibioticoInicio = NewInicio
                                    AntibioticoLongitud = NewFin - NewInicio + 1

                                    IntegraArchivoPreciosPedidos(codigoProveedor, baseDatos, directorioLocal, server, _
                                                                 0, 0, CodigoRelacionadoInicio, CodigoRelacionadoLongitud, PrecioFarmaciaInicio, PrecioFarmaciaLongitud, _
                                                                 DescuentoFinancieroInicio, DescuentoFinancieroLongitud, AntibioticoInicio, AntibioticoLongitud)
                                    'integracion con bulk
                                    integrado = True
                                End If

                            End If
                        End If
                    End If
                End If

                If DtDeta.LayOutPreciosOfertasDT.Rows.Count > 0 Then
                    'Busca el archivo en el FTP
                    If DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo <> "" Then
                        If DtDeta.LayOutPreciosOfertasDT.Item(0).directorioFTP <> "" Then
                            If DtDeta.LayOutPreciosOfertasDT.Item(0).usuarioFTP <> "" And DtDeta.LayOutPreciosOfertasDT.Item(0).passwordFTP <> "" Then
                                Dim descargaOfertas As Boolean = True
                                Try
                                    If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo).Exists Then
                                        'Si ya existe el archivo entonces lo borta
                                        My.Computer.FileSystem.DeleteFile(DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo)
                                        fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo)
                                    Else
                                        directoryName = My.Computer.FileSystem.GetParentPath(DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo)
                                        If Not My.Computer.FileSystem.DirectoryExists(directoryName) Then
                                            My.Computer.FileSystem.CreateDirectory(directoryName)
                                        End If
                                    End If

                                    fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo)

                                    If catalogoProveedores.prListadoDT.Rows(index).Item("nombreProveedor").ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then

                                        directorioLocalFTP = DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo
                                        Ftp = CType(WebRequest.Create(DtDeta.LayOutPreciosOfertasDT.Item(0).directorioFTP & "/" & fileName), System.Net.FtpWebRequest)
                                        Ftp.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutPreciosOfertasDT.Item(0).usuarioFTP, DtDeta.LayOutPreciosOfertasDT.Item(0).passwordFTP)
                                        Ftp.KeepAlive = False
                                        Ftp.UseBinary = True
                                        Ftp.UsePassive = False
                                        Ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                                        'Se hace el request al recurso FTP y se guarda en el archivo local
                                        Try
                                            Resp = Nothing
                                            Fileftp = Nothing
                                            Resp = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
                                            ftp_Res = Resp.GetResponseStream()
                                            Fileftp = New System.IO.FileStream(directorioLocalFTP, IO.FileMode.Create)
                                            read = 0

                                            Do
                                                read = ftp_Res.Read(b, 0, b.Length)
                                                Fileftp.Write(b, 0, read)
                                                If read = 0 Then Exit Do
                                            Loop While True
                                            ftp_Res.Close()
                                            Fileftp.Flush()
                                            Fileftp.Close()
                                            ftp_Res.Close()
                                            Resp.Close()
                                        Finally
                                            If Fileftp IsNot Nothing Then Fileftp.Close()
                                            If Resp IsNot Nothing Then Resp.Close()
                                        End Try
                                    Else
                                        Using client As New WebClient
                                            client.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutPreciosOfertasDT.Item(0).usuarioFTP, DtDeta.LayOutPreciosOfertasDT.Item(0).passwordFTP)
                                            client.Proxy = Nothing
                                            client.DownloadFile(DtDeta.LayOutPreciosOfertasDT.Item(0).directorioFTP & "/" & fileName, DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo)
                                        End Using
                                    End If
                                    Threading.Thread.Sleep(10000)
                                Catch ex As Exception
                                    descargaOfertas = False
                                    PharmacyLog.WriteEntry("Error al descargar el archivo de ofertas del FTP. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
                                End Try
                                If descargaOfertas AndAlso DtDeta.LayOutPreciosOfertasDT.Item(0).datos1 <> "" Then

                                    'variables de integración
                                    codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                    directorioLocal = DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo
                                    server = lConexion.Conection.DataSource
                                    baseDatos = lConexion.Conection.Database

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos1
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoRelacionadoInicio = NewInicio
                                    CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos2
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PrecioFarmaciaInicio = NewInicio
                                    PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos4
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoOfertaInicio = NewInicio
                                    DescuentoOfertaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos5
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasConCargoInicio = NewInicio
                                    PiezasConCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos6
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasSinCargoInicio = NewInicio
                                    PiezasSinCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos7
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    LimitePiezasSinCargoInicio = NewInicio
                                    LimitePiezasSinCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos8
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoFinancieroInicio = NewInicio
                                    DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos9
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    AntibioticoInicio = NewInicio
                                    AntibioticoLongitud = NewFin - NewInicio + 1

                                    IntegraArchivoOfertasPedidos(codigoProveedor, baseDatos, directorioLocal, server, _
                                                                 CodigoRelacionadoInicio, CodigoRelacionadoLongitud, PrecioFarmaciaInicio, PrecioFarmaciaLongitud, _
                                                                 DescuentoOfertaInicio, DescuentoOfertaLongitud, _
                                                                 PiezasConCargoInicio, PiezasConCargoLongitud, _
                                                                 PiezasSinCargoInicio, PiezasSinCargoLongitud, _
                                                                 LimitePiezasSinCargoInicio, LimitePiezasSinCargoLongitud, _
                                                                 0, 0, _
                                                                 DescuentoFinancieroInicio, DescuentoFinancieroLongitud, _
                                                                 AntibioticoInicio, AntibioticoLongitud)
                                    'integracion con bulk
                                    integrado = True
                                End If
                            End If

                        Else

                            If DtDeta.LayOutPreciosOfertasDT.Item(0).datos1 <> "" Then

                                'variables de integración
                                codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                directorioLocal = DtDeta.LayOutPreciosOfertasDT.Item(0).rutaArchivo
                                server = lConexion.Conection.DataSource
                                baseDatos = lConexion.Conection.Database

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos1
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                CodigoRelacionadoInicio = NewInicio
                                CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos2
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                PrecioFarmaciaInicio = NewInicio
                                PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos4
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                DescuentoOfertaInicio = NewInicio
                                DescuentoOfertaLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos5
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                PiezasConCargoInicio = NewInicio
                                PiezasConCargoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos6
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                PiezasSinCargoInicio = NewInicio
                                PiezasSinCargoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos7
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                LimitePiezasSinCargoInicio = NewInicio
                                LimitePiezasSinCargoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos8
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                DescuentoFinancieroInicio = NewInicio
                                DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutPreciosOfertasDT.Item(0).datos9
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                AntibioticoInicio = NewInicio
                                AntibioticoLongitud = NewFin - NewInicio + 1

                                IntegraArchivoOfertasPedidos(codigoProveedor, baseDatos, directorioLocal, server, _
                                                             CodigoRelacionadoInicio, CodigoRelacionadoLongitud, _
                                                             PrecioFarmaciaInicio, PrecioFarmaciaLongitud, _
                                                             DescuentoOfertaInicio, DescuentoOfertaLongitud, _
                                                             PiezasConCargoInicio, PiezasConCargoLongitud, _
                                                             PiezasSinCargoInicio, PiezasSinCargoLongitud, _
                                                             LimitePiezasSinCargoInicio, LimitePiezasSinCargoLongitud, _
                                                             0, 0, _
                                                             DescuentoFinancieroInicio, DescuentoFinancieroLongitud, _
                                                             AntibioticoInicio, AntibioticoLongitud)
                                'integracion con bulk
                                integrado = True
                            End If
                        End If
                    End If
                End If

                If DtDeta.LayOutFacturasDT.Rows.Count > 0 Then
                    'Busca el archivo en el FTP
                    If DtDeta.LayOutFacturasDT.Item(0).rutaArchivo <> "" Then
                        If DtDeta.LayOutFacturasDT.Item(0).directorioFTP <> "" Then
                            If DtDeta.LayOutFacturasDT.Item(0).usuarioFTP <> "" And DtDeta.LayOutFacturasDT.Item(0).passwordFTP <> "" Then
                                Dim descargaFacturas As Boolean = True
                                Try
                                    If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo).Exists Then
                                        'Si ya existe el archivo entonces lo borta
                                        My.Computer.FileSystem.DeleteFile(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo)
                                        fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo)
                                    Else
                                        directoryName = My.Computer.FileSystem.GetParentPath(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo)
                                        If Not My.Computer.FileSystem.DirectoryExists(directoryName) Then
                                            My.Computer.FileSystem.CreateDirectory(directoryName)
                                        End If
                                    End If
                                    fileName = My.Computer.FileSystem.GetName(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo)
                                    If catalogoProveedores.prListadoDT.Rows(index).Item("nombreProveedor").ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then


                                        directorioLocalFTP = DtDeta.LayOutFacturasDT.Item(0).rutaArchivo
                                        Ftp = CType(WebRequest.Create(DtDeta.LayOutFacturasDT.Item(0).directorioFTP & "/" & fileName), System.Net.FtpWebRequest)
                                        Ftp.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutFacturasDT.Item(0).usuarioFTP, DtDeta.LayOutFacturasDT.Item(0).passwordFTP)
                                        Ftp.KeepAlive = False
                                        Ftp.UseBinary = True
                                        Ftp.UsePassive = False
                                        Ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                                        'Se hace el request al recurso FTP y se guarda en el archivo local
                                        Try
                                            Resp = Nothing
                                            Fileftp = Nothing
                                            Resp = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
                                            ftp_Res = Resp.GetResponseStream()
                                            Fileftp = New System.IO.FileStream(directorioLocalFTP, IO.FileMode.Create)
                                            read = 0

                                            Do
                                                read = ftp_Res.Read(b, 0, b.Length)
                                                Fileftp.Write(b, 0, read)
                                                If read = 0 Then Exit Do
                                            Loop While True
                                            ftp_Res.Close()
                                            Fileftp.Flush()
                                            Fileftp.Close()
                                            ftp_Res.Close()
                                            Resp.Close()
                                        Finally
                                            If Fileftp IsNot Nothing Then Fileftp.Close()
                                            If Resp IsNot Nothing Then Resp.Close()
                                        End Try
                                    Else
                                        Using client As New WebClient
                                            client.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutFacturasDT.Item(0).usuarioFTP, DtDeta.LayOutFacturasDT.Item(0).passwordFTP)
                                            client.Proxy = Nothing
                                            client.DownloadFile(DtDeta.LayOutFacturasDT.Item(0).directorioFTP & "/" & fileName, DtDeta.LayOutFacturasDT.Item(0).rutaArchivo)
                                        End Using
                                    End If
                                    Threading.Thread.Sleep(10000)
                                Catch ex As Exception
                                    descargaFacturas = False
                                    PharmacyLog.WriteEntry("Error al descargar el archivo de facturas del FTP. -> " & ex.ToString(), EventLogEntryType.Warning, 1)
                                End Try

                                If descargaFacturas AndAlso DtDeta.LayOutFacturasDT.Item(0).datos1 <> "" Then

                                    'variables de integración
                                    codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                    directorioLocal = DtDeta.LayOutFacturasDT.Item(0).rutaArchivo
                                    server = lConexion.Conection.DataSource
                                    baseDatos = lConexion.Conection.Database

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos2
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoClienteInicio = NewInicio
                                    CodigoClienteLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos1
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    FacturaNumeroInicio = NewInicio
                                    FacturaNumeroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos4
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoRelacionadoInicio = NewInicio
                                    CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos5
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PrecioFarmaciaInicio = NewInicio
                                    PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos6
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasConCargoInicio = NewInicio
                                    PiezasConCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos7
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasSinCargoInicio = NewInicio
                                    PiezasSinCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos8
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    TasaIVAInicio = NewInicio
                                    TasaIVALongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos9
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoOfertaInicio = NewInicio
                                    DescuentoOfertaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos10
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoFinancieroInicio = NewInicio
                                    DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos11
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    FolioPedidoInicio = NewInicio
                                    FolioPedidoLongitud = NewFin - NewInicio + 1

                                    IntegraArchivoFacturas(codigoSucursal, codigoProveedor, baseDatos, directorioLocal, server, _
                                                           CodigoClienteInicio, CodigoClienteLongitud, FacturaNumeroInicio, FacturaNumeroLongitud, CodigoRelacionadoInicio, _
                                                           CodigoRelacionadoLongitud, PrecioFarmaciaInicio, PrecioFarmaciaLongitud, PiezasConCargoInicio, PiezasConCargoLongitud, PiezasSinCargoInicio, _
                                                           PiezasSinCargoLongitud, TasaIVAInicio, TasaIVALongitud, DescuentoOfertaInicio, DescuentoOfertaLongitud, DescuentoFinancieroInicio, _
                                                           DescuentoFinancieroLongitud, FolioPedidoInicio, FolioPedidoLongitud)
                                    'integracion con bulk
                                    integrado = True
                                End If

                            End If

                        Else
                            If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutFacturasDT.Item(0).rutaArchivo).Exists Then
                                If DtDeta.LayOutFacturasDT.Item(0).datos1 <> "" Then

                                    'variables de integración
                                    codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                    directorioLocal = DtDeta.LayOutFacturasDT.Item(0).rutaArchivo
                                    server = lConexion.Conection.DataSource
                                    baseDatos = lConexion.Conection.Database

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos2
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoClienteInicio = NewInicio
                                    CodigoClienteLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos1
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    FacturaNumeroInicio = NewInicio
                                    FacturaNumeroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos4
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    CodigoRelacionadoInicio = NewInicio
                                    CodigoRelacionadoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos5
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PrecioFarmaciaInicio = NewInicio
                                    PrecioFarmaciaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos6
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasConCargoInicio = NewInicio
                                    PiezasConCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos7
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    PiezasSinCargoInicio = NewInicio
                                    PiezasSinCargoLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos8
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    TasaIVAInicio = NewInicio
                                    TasaIVALongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos9
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoOfertaInicio = NewInicio
                                    DescuentoOfertaLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos10
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    DescuentoFinancieroInicio = NewInicio
                                    DescuentoFinancieroLongitud = NewFin - NewInicio + 1

                                    NuevoString = DtDeta.LayOutFacturasDT.Item(0).datos11
                                    NewInicio = CInt(NuevoString.Substring(0, 3))
                                    NewFin = CInt(NuevoString.Substring(4, 3))
                                    FolioPedidoInicio = NewInicio
                                    FolioPedidoLongitud = NewFin - NewInicio + 1

                                    IntegraArchivoFacturas(codigoSucursal, codigoProveedor, baseDatos, directorioLocal, server, _
                                                           CodigoClienteInicio, CodigoClienteLongitud, FacturaNumeroInicio, FacturaNumeroLongitud, CodigoRelacionadoInicio, _
                                                           CodigoRelacionadoLongitud, PrecioFarmaciaInicio, PrecioFarmaciaLongitud, PiezasConCargoInicio, PiezasConCargoLongitud, PiezasSinCargoInicio, _
                                                           PiezasSinCargoLongitud, TasaIVAInicio, TasaIVALongitud, DescuentoOfertaInicio, DescuentoOfertaLongitud, DescuentoFinancieroInicio, _
                                                           DescuentoFinancieroLongitud, FolioPedidoInicio, FolioPedidoLongitud)
                                    'integracion con bulk
                                    integrado = True
                                End If

                            End If
                        End If
                    End If
                End If
            Next

            PharmacyLog.WriteEntry("Archivos integrados correctamente")
            Return integrado
        Catch ex As Exception
            PharmacyLog.WriteEntry("Error al tratar de integrar los archivos")
        End Try
    End Function

    Public Function IntegraArchivoCambioDePrecios(ByVal codigoProveedor As Integer, _
                                                           ByVal baseDatos As String, _
                                                           ByVal fileName As String, _
                                                           ByVal servidor As String, _
                                                           ByVal codigoRelacionadoInicio As Integer, _
                                                           ByVal codigoRelacionadoLongitud As Integer, _
                                                           ByVal precioPublicoInicio As Integer, _
                                                           ByVal precioPublicoLongitud As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upIntegraArchivoCambioPrecios"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@precioPublicoInicio", SqlDbType.Int).Value = precioPublicoInicio
                    .Add("@precioPublicoLongitud", SqlDbType.Int).Value = precioPublicoLongitud
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function IntegraArchivoPreciosPedidos(ByVal codigoProveedor As Integer, _
                                                             ByVal baseDatos As String, _
                                                             ByVal fileName As String, _
                                                             ByVal servidor As String, _
                                                             ByVal zonaInicio As Integer, _
                                                             ByVal zonaLongitud As Integer, _
                                                             ByVal codigoRelacionadoInicio As Integer, _
                                                             ByVal codigoRelacionadoLongitud As Integer, _
                                                             ByVal precioFarmaciaInicio As Integer, _
                                                             ByVal precioFarmaciaLongitud As Integer, _
                                                             ByVal descuentoFinancieroInicio As Integer, _
                                                             ByVal descuentoFinancieroLongitud As Integer, _
                                                             ByVal antibioticoInicio As Integer, _
                                                             ByVal antibioticoLongitud As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upIntegraArchivoPreciosPedidos"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@zonaInicio", SqlDbType.Int).Value = zonaInicio
                    .Add("@zonaLongitud", SqlDbType.Int).Value = zonaLongitud
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@precioFarmaciaInicio", SqlDbType.Int).Value = precioFarmaciaInicio
                    .Add("@precioFarmaciaLongitud", SqlDbType.Int).Value = precioFarmaciaLongitud
                    .Add("@descuentoFinancieroInicio", SqlDbType.Int).Value = descuentoFinancieroInicio
                    .Add("@descuentoFinancieroLongitud", SqlDbType.Int).Value = descuentoFinancieroLongitud
                    .Add("@antibioticoInicio", SqlDbType.Int).Value = antibioticoInicio
                    .Add("@antibioticoLongitud", SqlDbType.Int).Value = antibioticoLongitud
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function IntegraArchivoOfertasPedidos(ByVal codigoProveedor As Integer, _
                                                            ByVal baseDatos As String, _
                                                            ByVal fileName As String, _
                                                            ByVal servidor As String, _
                                                            ByVal zonaInicio As Integer, _
                                                            ByVal zonaLongitud As Integer, _
                                                            ByVal codigoRelacionadoInicio As Integer, _
                                                            ByVal codigoRelacionadoLongitud As Integer, _
                                                            ByVal precioFarmaciaInicio As Integer, _
                                                            ByVal precioFarmaciaLongitud As Integer, _
                                                            ByVal descuentoOfertaInicio As Integer, _
                                                            ByVal descuentoOfertaLongitud As Integer, _
                                                            ByVal piezasConCargoInicio As Integer, _
                                                            ByVal piezasConCargoLongitud As Integer, _
                                                            ByVal piezasSinCargoInicio As Integer, _
                                                            ByVal piezasSinCargoLongitud As Integer, _
                                                            ByVal limitePiezasSinCargoInicio As Integer, _
                                                            ByVal limitePiezasSinCargoLongitud As Integer, _
                                                            ByVal descuentoFinancieroInicio As Integer, _
                                                            ByVal descuentoFinancieroLongitud As Integer, _
                                                            ByVal antibioticoInicio As Integer, _
                                                            ByVal antibioticoLongitud As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upIntegraArchivoOfertasPedidos"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@zonaInicio", SqlDbType.Int).Value = zonaInicio
                    .Add("@zonaLongitud", SqlDbType.Int).Value = zonaLongitud
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@precioFarmaciaInicio", SqlDbType.Int).Value = precioFarmaciaInicio
                    .Add("@precioFarmaciaLongitud", SqlDbType.Int).Value = precioFarmaciaLongitud
                    .Add("@descuentoOfertaInicio", SqlDbType.Int).Value = descuentoOfertaInicio
                    .Add("@descuentoOfertaLongitud", SqlDbType.Int).Value = descuentoOfertaLongitud
                    .Add("@piezasConCargoInicio", SqlDbType.Int).Value = piezasConCargoInicio
                    .Add("@piezasConCargoLongitud", SqlDbType.Int).Value = piezasConCargoLongitud
                    .Add("@piezasSinCargoInicio", SqlDbType.Int).Value = piezasSinCargoInicio
                    .Add("@piezasSinCargoLongitud", SqlDbType.Int).Value = piezasSinCargoLongitud
                    .Add("@limitePiezasSinCargoInicio", SqlDbType.Int).Value = limitePiezasSinCargoInicio
                    .Add("@limitePiezasSinCargoLongitud", SqlDbType.Int).Value = limitePiezasSinCargoLongitud
                    .Add("@descuentoFinancieroInicio", SqlDbType.Int).Value = descuentoFinancieroInicio
                    .Add("@descuentoFinancieroLongitud", SqlDbType.Int).Value = descuentoFinancieroLongitud
                    .Add("@antibioticoInicio", SqlDbType.Int).Value = antibioticoInicio
                    .Add("@antibioticoLongitud", SqlDbType.Int).Value = antibioticoLongitud
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function IntegraArchivoFacturas(ByVal codigoSucursal As Integer, _
                                           ByVal codigoProveedor As Integer, _
                                           ByVal baseDatos As String, _
                                           ByVal fileName As String, _
                                           ByVal servidor As String, _
                                           ByVal codigoClienteInicio As Integer, _
                                           ByVal codigoClienteLongitud As Integer, _
                                           ByVal numeroFacturaInicio As Integer, _
                                           ByVal numeroFacturaLongitud As Integer, _
                                           ByVal codigoRelacionadoInicio As Integer, _
                                           ByVal codigoRelacionadoLongitud As Integer, _
                                           ByVal precioFarmaciaInicio As Integer, _
                                           ByVal precioFarmaciaLongitud As Integer, _
                                           ByVal piezasConCargoInicio As Integer, _
                                           ByVal piezasConCargoLongitud As Integer, _
                                           ByVal piezasSinCargoInicio As Integer, _
                                           ByVal piezasSinCargoLongitud As Integer, _
                                           ByVal tasaIVAInicio As Integer, _
                                           ByVal tasaIVALongitud As Integer, _
                                           ByVal descuentoOfertaInicio As Integer, _
                                           ByVal descuentoOfertaLongitud As Integer, _
                                           ByVal descuentoFinancieroInicio As Integer, _
                                           ByVal descuentoFinancieroLongitud As Integer, _
                                           ByVal folioPedidoInicio As Integer, _
                                           ByVal folioPedidoLongitud As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upIntegraArchivoFacturas"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@codigoClienteInicio", SqlDbType.Int).Value = codigoClienteInicio
                    .Add("@codigoClienteLongitud", SqlDbType.Int).Value = codigoClienteLongitud
                    .Add("@numeroFacturaInicio", SqlDbType.Int).Value = numeroFacturaInicio
                    .Add("@numeroFacturaLongitud", SqlDbType.Int).Value = numeroFacturaLongitud
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@precioFarmaciaInicio", SqlDbType.Int).Value = precioFarmaciaInicio
                    .Add("@precioFarmaciaLongitud", SqlDbType.Int).Value = precioFarmaciaLongitud
                    .Add("@piezasConCargoInicio", SqlDbType.Int).Value = piezasConCargoInicio
                    .Add("@piezasConCargoLongitud", SqlDbType.Int).Value = piezasConCargoLongitud
                    .Add("@piezasSinCargoInicio", SqlDbType.Int).Value = piezasSinCargoInicio
                    .Add("@piezasSinCargoLongitud", SqlDbType.Int).Value = piezasSinCargoLongitud
                    .Add("@tasaIVAInicio", SqlDbType.Int).Value = tasaIVAInicio
                    .Add("@tasaIVALongitud", SqlDbType.Int).Value = tasaIVALongitud
                    .Add("@descuentoOfertaInicio", SqlDbType.Int).Value = descuentoOfertaInicio
                    .Add("@descuentoOfertaLongitud", SqlDbType.Int).Value = descuentoOfertaLongitud
                    .Add("@descuentoFinancieroInicio", SqlDbType.Int).Value = descuentoFinancieroInicio
                    .Add("@descuentoFinancieroLongitud", SqlDbType.Int).Value = descuentoFinancieroLongitud
                    .Add("@folioPedidoInicio", SqlDbType.Int).Value = folioPedidoInicio
                    .Add("@folioPedidoLongitud", SqlDbType.Int).Value = folioPedidoLongitud
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function IntegraArchivoBonificacionNC(ByVal codigoSucursal As Integer, _
                                                 ByVal codigoProveedor As Integer, _
                                                 ByVal baseDatos As String, _
                                                 ByVal fileName As String, _
                                                 ByVal servidor As String, _
                                                 ByVal codigoRelacionadoInicio As Integer, _
                                                 ByVal codigoRelacionadoLongitud As Integer, _
                                                 ByVal porcentajeBonificacionInicio As Integer, _
                                                 ByVal porcentajeBonificacionLongitud As Integer, _
                                                 ByVal grupoInicio As Integer, _
                                                 ByVal grupoLongitud As Integer, _
                                                 ByVal codigoPrincipalInicio As Integer, _
                                                 ByVal codigoPrincipalLongitud As Integer) As Boolean
        Try
            With lConexion.Command
                .CommandText = "dbo.upIntegraArchivoBonificacionNC"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@porcentajeBonificacionInicio", SqlDbType.Int).Value = porcentajeBonificacionInicio
                    .Add("@porcentajeBonificacionLongitud", SqlDbType.Int).Value = porcentajeBonificacionLongitud
                    .Add("@grupoInicio", SqlDbType.Int).Value = grupoInicio
                    .Add("@grupoLongitud", SqlDbType.Int).Value = grupoLongitud
                    .Add("@codigoPrincipalInicio", SqlDbType.Int).Value = codigoPrincipalInicio
                    .Add("@codigoPrincipalLongitud", SqlDbType.Int).Value = codigoPrincipalLongitud
                End With
                lConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function integrarBonificacionNC() As Boolean

        Dim codigoPrincipalInicio As Integer
        Dim codigoPrincipalLongitud As Integer
        Dim codigoRelacionadoInicio As Integer
        Dim codigoRelacionadoLongitud As Integer
        Dim porcentajeBonificacionInicio As Integer
        Dim porcentajeBonificacionLongitud As Integer
        Dim grupoInicio As Integer
        Dim grupoLongitud As Integer
        Dim baseDatos As String
        Dim server As String

        Dim codigoSucursal As Integer
        Dim codigoProveedor As Integer
        Dim DtDeta As New ConfiguracionGeneralDS
        Dim Ftp As System.Net.FtpWebRequest
        Dim Resp As System.Net.FtpWebResponse
        Dim ftp_Res As System.IO.Stream
        Dim Fileftp As System.IO.FileStream
        Dim b(2047) As Byte
        Dim read As Integer
        Dim fileName As String
        Dim directorioLocal As String

        Try


            If EstablecerConexionBD() = False Then
                Return False
            End If
            Dim configuracionGeneral As New ConfiguracionGeneral(lConexion)
            configuracionGeneral.FillData(1)
            codigoSucursal = configuracionGeneral.prCodigoSucursal

            Dim catalogoProveedores As New ModuloCatalogos.Proveedores(lConexion, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            Dim resultado As Boolean = catalogoProveedores.FillDataListado()
            If Not resultado Then
                PharmacyLog.WriteEntry("No hay proveedores en el listado")
                Return False
            End If

            For index As Integer = 0 To catalogoProveedores.prListadoDT.Rows.Count - 1
                Try
                    configuracionGeneral.FillDataLayOut(configuracionGeneral.prCodigoSucursal, catalogoProveedores.prListadoDT.Item(index).codigoProveedor, DtDeta, 1)

                    If DtDeta.LayOutBonificacionNCDT.Rows.Count > 0 Then
                        If DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo <> "" Then
                            If DtDeta.LayOutBonificacionNCDT.Item(0).directorioFTP <> "" And DtDeta.LayOutBonificacionNCDT.Item(0).usuarioFTP <> "" And DtDeta.LayOutBonificacionNCDT.Item(0).passwordFTP <> "" Then
                                Try
                                    If catalogoProveedores.prListadoDT.Rows(index).Item("nombreProveedor").ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then
                                        directorioLocal = DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo
                                        If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo).Exists Then
                                            'Si ya existe el archivo entonces lo borta
                                            My.Computer.FileSystem.DeleteFile(DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo)
                                        Else
                                            If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetParentPath(DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo)) Then
                                                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.GetParentPath(DtDeta.LayOutBonificacionNCDT.Item(0).rutaArchivo))
                                            End If
                                        End If
                                        fileName = My.Computer.FileSystem.GetName(directorioLocal)
                                        Ftp = CType(WebRequest.Create(DtDeta.LayOutBonificacionNCDT.Item(0).directorioFTP & fileName), System.Net.FtpWebRequest)
                                        Ftp.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutBonificacionNCDT.Item(0).usuarioFTP, DtDeta.LayOutBonificacionNCDT.Item(0).passwordFTP)
                                        Ftp.KeepAlive = False
                                        Ftp.UseBinary = True
                                        Ftp.UsePassive = False
                                        Ftp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                                        'Se hace el request al recurso FTP y se guarda en el archivo local
                                        Try
                                            Resp = Nothing
                                            Fileftp = Nothing
                                            Resp = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
                                            ftp_Res = Resp.GetResponseStream()
                                            Fileftp = New System.IO.FileStream(directorioLocal, IO.FileMode.Create)
                                            read = 0

                                            Do
                                                read = ftp_Res.Read(b, 0, b.Length)
                                                Fileftp.Write(b, 0, read)
                                                If read = 0 Then Exit Do
                                            Loop While True
                                            ftp_Res.Close()
                                            Fileftp.Flush()
                                            Fileftp.Close()
                                            ftp_Res.Close()
                                            Resp.Close()

                                        Finally
                                            If Fileftp IsNot Nothing Then Fileftp.Close()
                                            If Resp IsNot Nothing Then Resp.Close()
                                        End Try

                                        If DtDeta.LayOutBonificacionNCDT.Item(0).datos1 <> "" Then
                                            'IntegraArchivoBonificacionNC
                                            Dim NuevoString As String = ""
                                            Dim NewInicio As Integer
                                            Dim NewFin As Integer

                                            codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                            directorioLocal = directorioLocal
                                            server = lConexion.Conection.DataSource
                                            baseDatos = lConexion.Conection.Database

                                            NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos1
                                            NewInicio = CInt(NuevoString.Substring(0, 3))
                                            NewFin = CInt(NuevoString.Substring(4, 3))
                                            codigoRelacionadoInicio = NewInicio
                                            codigoRelacionadoLongitud = NewFin - NewInicio + 1

                                            NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos2
                                            NewInicio = CInt(NuevoString.Substring(0, 3))
                                            NewFin = CInt(NuevoString.Substring(4, 3))
                                            porcentajeBonificacionInicio = NewInicio
                                            porcentajeBonificacionLongitud = NewFin - NewInicio + 1

                                            NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos3
                                            NewInicio = CInt(NuevoString.Substring(0, 3))
                                            NewFin = CInt(NuevoString.Substring(4, 3))
                                            grupoInicio = NewInicio
                                            grupoLongitud = NewFin - NewInicio + 1

                                            NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos4
                                            NewInicio = CInt(NuevoString.Substring(0, 3))
                                            NewFin = CInt(NuevoString.Substring(4, 3))
                                            codigoPrincipalInicio = NewInicio
                                            codigoPrincipalLongitud = NewFin - NewInicio + 1

                                            IntegraArchivoBonificacionNC(codigoSucursal, codigoProveedor, baseDatos, directorioLocal, server, _
                                                                            codigoRelacionadoInicio, codigoRelacionadoLongitud, _
                                                                            porcentajeBonificacionInicio, porcentajeBonificacionLongitud, _
                                                                            grupoInicio, grupoLongitud, _
                                                                            codigoPrincipalInicio, codigoPrincipalLongitud)

                                        End If

                                        If System.IO.File.Exists(directorioLocal) Then
                                            System.IO.File.Delete(directorioLocal)
                                        End If
                                        'rutaArchivo es aquí el archivo, no una carpeta que revisar abajo
                                        Continue For
                                    Else

                                        Dim nombreArchivo As String = ""
                                        Dim auxString As String = ""
                                        Dim i As Integer = 0
                                        Dim lstDirectoryFTP() As String
                                        Dim posicion As Integer = 0
                                        Dim isNadro As Boolean = False

                                        ' establece la solicitud FTP a buscar
                                        Dim ftpRequest As System.Net.FtpWebRequest = DirectCast(WebRequest.Create(DtDeta.LayOutBonificacionNCDT(0).directorioFTP), System.Net.FtpWebRequest)
                                        ftpRequest.UsePassive = False

                                        ' establece las credenciales y el método de listado del directorio
                                        Dim credenciales As New NetworkCredential(DtDeta.LayOutBonificacionNCDT(0).usuarioFTP, DtDeta.LayOutBonificacionNCDT(0).passwordFTP)
                                        ftpRequest.Credentials = credenciales


                                        ftpRequest.Method = WebRequestMethods.Ftp.ListDirectoryDetails

                                        Dim ftpResponse As WebResponse = ftpRequest.GetResponse()
                                        Dim reader As New StreamReader(ftpResponse.GetResponseStream())
                                        Dim line As String

                                        line = reader.ReadToEnd()
                                        reader.Close()

                                        lstDirectoryFTP = line.Split(vbCr)

                                        If catalogoProveedores.prListadoDT(index).nombreProveedor.ToUpper.IndexOf("NADRO") > -1 Then
                                            isNadro = True
                                            For i = 0 To lstDirectoryFTP.Length - 1
                                                If lstDirectoryFTP(i).Length > (39) Then
                                                    Dim aux As String = lstDirectoryFTP(i).Substring(39, lstDirectoryFTP(i).Length - 39).Trim
                                                    If aux.ToUpper = My.Settings.actualizacionTiendaGrupo.ToUpper Then
                                                        actualizarTiendaGrupo(aux, catalogoProveedores.prListadoDT(index).nombreProveedor, DtDeta.LayOutBonificacionNCDT, DtDeta.LayOutProveedoresDT)
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        End If

                                        For i = 0 To lstDirectoryFTP.Length - 1
                                            If lstDirectoryFTP(i).Length > (39) Then
                                                nombreArchivo = lstDirectoryFTP(i).Substring(39, lstDirectoryFTP(i).Length - 39).Trim
                                                auxString = ""
                                                posicion = 0
                                                For index1 As Integer = nombreArchivo.Length - 1 To 0 Step -1
                                                    If nombreArchivo(index1) = "." Then
                                                        posicion = index1
                                                        Exit For
                                                    End If
                                                Next

                                                If posicion > 0 Then
                                                    auxString = nombreArchivo.Substring(0, posicion)
                                                Else
                                                    auxString = nombreArchivo
                                                End If

                                                If auxString.EndsWith(DtDeta.LayOutProveedoresDT(0).codigoGrupoProveedor.Trim()) Then
                                                    Exit For
                                                End If
                                            End If
                                        Next

                                        If nombreArchivo.Length > 0 Then
                                            If Not DtDeta.LayOutBonificacionNCDT(0).directorioFTP.EndsWith("/") Then
                                                DtDeta.LayOutBonificacionNCDT(0).directorioFTP &= "/"
                                            End If
                                            If Not DtDeta.LayOutBonificacionNCDT(0).rutaArchivo.EndsWith("\") Then
                                                DtDeta.LayOutBonificacionNCDT(0).rutaArchivo &= "\"
                                            End If

                                            If rutaDentroDeCarpeta(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo, nombreArchivo) Then
                                                If My.Computer.FileSystem.GetFileInfo(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo & nombreArchivo).Exists Then
                                                    ' Si ya existe el archivo entonces lo borta
                                                    My.Computer.FileSystem.DeleteFile(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo & nombreArchivo)
                                                Else
                                                    ' Si no existe el directorio entonces se crea
                                                    If Not My.Computer.FileSystem.DirectoryExists(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo) Then
                                                        My.Computer.FileSystem.CreateDirectory(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo)
                                                    End If
                                                End If

                                                ' descarga el archivo mediante una solicitud FTP
                                                Using client As New WebClient
                                                    client.Credentials = New System.Net.NetworkCredential(DtDeta.LayOutBonificacionNCDT(0).usuarioFTP, DtDeta.LayOutBonificacionNCDT(0).passwordFTP)
                                                    client.Proxy = Nothing
                                                    client.DownloadFile(DtDeta.LayOutBonificacionNCDT(0).directorioFTP & nombreArchivo, DtDeta.LayOutBonificacionNCDT(0).rutaArchivo & nombreArchivo)
                                                End Using
                                            End If
                                        End If
                                    End If
                                Catch ex As Exception
                                    Throw
                                End Try
                            End If
                            Threading.Thread.Sleep(10000)
                            Dim nombreArchivoBonif As String = ""
                            Dim rutasArchivosBonif() As String = Directory.GetFiles(DtDeta.LayOutBonificacionNCDT(0).rutaArchivo)
                            For i As Integer = 0 To rutasArchivosBonif.Length - 1
                                If rutasArchivosBonif(i).Trim.IndexOf(DtDeta.LayOutProveedoresDT(0).codigoGrupoProveedor.Trim) > -1 Then
                                    nombreArchivoBonif = rutasArchivosBonif(i)
                                    Exit For
                                End If
                            Next

                            'integra el archivo de bonificacion
                            If nombreArchivoBonif.Length > 0 And DtDeta.LayOutBonificacionNCDT.Item(0).datos1 <> "" And DtDeta.LayOutBonificacionNCDT.Item(0).datos2 <> "" And DtDeta.LayOutBonificacionNCDT.Item(0).datos3 <> "" And DtDeta.LayOutBonificacionNCDT.Item(0).datos4 <> "" Then

                                'IntegraArchivoBonificacionNC
                                Dim NuevoString As String = ""
                                Dim NewInicio As Integer
                                Dim NewFin As Integer

                                codigoProveedor = catalogoProveedores.prListadoDT.Item(index).codigoProveedor
                                directorioLocal = nombreArchivoBonif
                                server = lConexion.Conection.DataSource
                                baseDatos = lConexion.Conection.Database

                                NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos1
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                codigoRelacionadoInicio = NewInicio
                                codigoRelacionadoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos2
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                porcentajeBonificacionInicio = NewInicio
                                porcentajeBonificacionLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos3
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                grupoInicio = NewInicio
                                grupoLongitud = NewFin - NewInicio + 1

                                NuevoString = DtDeta.LayOutBonificacionNCDT.Item(0).datos4
                                NewInicio = CInt(NuevoString.Substring(0, 3))
                                NewFin = CInt(NuevoString.Substring(4, 3))
                                codigoPrincipalInicio = NewInicio
                                codigoPrincipalLongitud = NewFin - NewInicio + 1

                                IntegraArchivoBonificacionNC(codigoSucursal, codigoProveedor, baseDatos, directorioLocal, server, codigoRelacionadoInicio, codigoRelacionadoLongitud, porcentajeBonificacionInicio, porcentajeBonificacionLongitud, grupoInicio, grupoLongitud, codigoPrincipalInicio, codigoPrincipalLongitud)

                                If System.IO.File.Exists(nombreArchivoBonif) Then
                                    System.IO.File.Delete(nombreArchivoBonif)

                                End If

                                Exit Try
                            End If
                        End If
                    End If
                Catch ex As Exception
                    PharmacyLog.WriteEntry(ex.ToString & " - Error al tratar de integrar el archivo de bonificación del proveedor " & catalogoProveedores.prListadoDT.Item(index).nombreProveedor)
                End Try
            Next

        Catch ex As Exception
            PharmacyLog.WriteEntry(ex.ToString & " - Error al tratar de integrar el archivo de bonificación")
        End Try

    End Function

    Private Function rutaDentroDeCarpeta(ByVal carpeta As String, ByVal nombreArchivo As String) As Boolean
        Try
            Dim carpetaCompleta As String = Path.GetFullPath(carpeta)
            If Not carpetaCompleta.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                carpetaCompleta &= Path.DirectorySeparatorChar
            End If
            Dim rutaCompleta As String = Path.GetFullPath(Path.Combine(carpeta, nombreArchivo))
            Return rutaCompleta.StartsWith(carpetaCompleta, StringComparison.OrdinalIgnoreCase) AndAlso rutaCompleta.Length > carpetaCompleta.Length
        Catch
            Return False
        End Try
    End Function

    Private Function actualizarTiendaGrupo(ByVal nombreArchivo As String, ByVal nombreProveedor As String, ByVal dtLayoutBonificacionNC As ModuloCatalogos.ConfiguracionGeneralDS.LayOutBonificacionNCDTDataTable, ByVal dtLayoutProveedores As ModuloCatalogos.ConfiguracionGeneralDS.LayOutProveedoresDTDataTable) As Boolean
        Dim datosArchivo() As String
        Dim ActualizarTienda As Boolean
        Try

            If Not dtLayoutBonificacionNC(0).directorioFTP.EndsWith("/") Then
                dtLayoutBonificacionNC(0).directorioFTP &= "/"
            End If

            If Not dtLayoutBonificacionNC(0).rutaArchivo.EndsWith("\") Then
                dtLayoutBonificacionNC(0).rutaArchivo &= "\"
            End If


            If My.Computer.FileSystem.GetFileInfo(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo).Exists Then
                'Si ya existe el archivo entonces lo borta
                My.Computer.FileSystem.DeleteFile(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo)
            Else
                If Not My.Computer.FileSystem.DirectoryExists(dtLayoutBonificacionNC(0).rutaArchivo) Then
                    My.Computer.FileSystem.CreateDirectory(dtLayoutBonificacionNC(0).rutaArchivo)
                End If
            End If

            Using client As New WebClient
                client.Credentials = New System.Net.NetworkCredential(dtLayoutBonificacionNC(0).usuarioFTP, dtLayoutBonificacionNC(0).passwordFTP)
                client.Proxy = Nothing
                client.DownloadFile(dtLayoutBonificacionNC(0).directorioFTP & nombreArchivo, dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo)
            End Using

            If System.IO.File.Exists(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo) Then
                datosArchivo = System.IO.File.ReadAllLines(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo)
                For i As Integer = 0 To datosArchivo.Length - 1
                    If datosArchivo(i).Length >= 20 Then
                        If datosArchivo(i).Substring(0, 10).Trim = dtLayoutProveedores(0).codigoPrincipalProveedor.Trim Then
                            If dtLayoutProveedores(0).codigoGrupoProveedor.Trim <> datosArchivo(i).Substring(10, 10).Trim Then
                                dtLayoutProveedores(0).codigoGrupoProveedor = datosArchivo(i).Substring(10, 10).Trim
                                ActualizarTienda = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If

            If System.IO.File.Exists(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo) Then
                System.IO.File.Delete(dtLayoutBonificacionNC(0).rutaArchivo & nombreArchivo)
            End If

            If ActualizarTienda Then
                Dim ConfiguracionGeneral As New ModuloCatalogos.ConfiguracionGeneral(lConexion)
                With dtLayoutProveedores(0)
                    ConfiguracionGeneral.GuardarLayOutProveedores(.codigoSucursal, .codigoProveedor, .codigoZonaProveedor, .codigoPrincipalProveedor, .codigoAlternoProveedor, .codigoGrupoProveedor, 1)
                End With
            End If

        Catch ex As Exception
            PharmacyLog.WriteEntry("No fué posible actualizar el archivo del proveedor " & nombreProveedor & ". - " & ex.ToString)
        End Try
    End Function
#Region "Eventos temporizadores"
    Private Sub temporizador_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles temporizador.Elapsed
        If Not Threading.Monitor.TryEnter(bloqueoEjecucion) Then Exit Sub
        Try
            Ejecucion = True

            If Me.intervalo <> Me.temporizador.Interval Then temporizador.Interval = Me.intervalo
            temporizador.Enabled = False

            ejecutaTodo()
        Catch ex As System.Exception
            PharmacyLog.WriteEntry(ex.ToString(), EventLogEntryType.Error, 1)
        Finally
            temporizador.Enabled = True
            Ejecucion = False
            Threading.Monitor.Exit(bloqueoEjecucion)
        End Try
    End Sub

    Private Sub temporizadorArchivos_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles temporizadorArchivos.Elapsed
        If Not Threading.Monitor.TryEnter(bloqueoEjecucion) Then Exit Sub
        Try
            Ejecucion = True

            temporizadorArchivos.Enabled = False

            If Me.intervaloArchivos <> Me.temporizadorArchivos.Interval Then temporizadorArchivos.Interval = Me.intervaloArchivos


            integrarBonificacionNC()
            integrarCambioPrecios()

        Catch ex As System.Exception

        Finally
            temporizadorArchivos.Enabled = True
            Ejecucion = False
            Threading.Monitor.Exit(bloqueoEjecucion)
        End Try
    End Sub

#End Region
End Class

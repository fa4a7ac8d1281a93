' Sustituto (stand-in) de las operaciones del servicio web de actualizaciones que llaman los clientes
' (013 el actualizador, 012 el menú y sus pantallas, 002 el servicio de Windows). Trabaja sobre su carpeta
' (ajuste Carpeta):
'   Actualizaciones\N\            los archivos de la actualización N (un número; la mayor es la última)
'   Actualizaciones\N\Scripts\    sus scripts de base de datos
'   Imagenes\                     las imágenes de publicidad (el nombre del archivo es el nombreFoto)
'   MensajesBanner.txt            un mensaje del banner por renglón
'   Servicios.txt                 el catálogo de servicios electrónicos: un renglón de títulos y uno por servicio, separados por |
'   Recibido\                     lo que mandan los clientes (excepciones, datos del cliente, movimientos, catálogo, servicios)
' Los estados y colonias salen de Localidades.txt, junto al programa.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports ServicioActualizacion.ActualizacionWS

Public Class wsActualizacion

    Private ReadOnly lCarpeta As String

    ' Columnas del catálogo de servicios electrónicos, en el orden en que el servicio de Windows las lee
    Private Shared ReadOnly lColumnasServicios As New Dictionary(Of String, Type) From {
        {"codigoServicioElectronico", GetType(Integer)}, {"SKU", GetType(String)}, {"descripcion", GetType(String)},
        {"tipoServicioTAE", GetType(Boolean)}, {"telefonica", GetType(Byte)}, {"proveedor", GetType(Byte)},
        {"importe", GetType(Decimal)}, {"tasaIVA", GetType(Decimal)}, {"cobrarComision", GetType(Boolean)},
        {"importeComision", GetType(Decimal)}, {"tasaIVAComision", GetType(Decimal)}, {"longitudReferencia", GetType(Byte)},
        {"caracteresPermitidosReferencia", GetType(String)}, {"status", GetType(String)}, {"proveedorServicio", GetType(Integer)}}

    Public Sub New(ByVal carpeta As String)
        lCarpeta = Path.GetFullPath(carpeta)
    End Sub

#Region "Actualizaciones"

    ''' <summary>
    ''' La última actualización y lo que traen las que son más nuevas que la del cliente: en (0) el número
    ''' de la última; después los nombres de sus archivos (una vez cada uno) y sus scripts ("Script - nombre"),
    ''' en el orden de las actualizaciones. Sin nada más nuevo, sólo el número que ya tiene el cliente.
    ''' </summary>
    Public Function ActualizacionesDisponibles(ByRef request As RequestPeticion) As String()
        Dim desde As Integer = If(request Is Nothing, 0, request.IDActualizacion)
        Dim nuevas As List(Of Integer) = Actualizaciones().FindAll(Function(id) id > desde)
        If nuevas.Count = 0 Then Return New String() {desde.ToString()}

        Dim archivos As New List(Of String) From {nuevas(nuevas.Count - 1).ToString()}
        Dim scripts As New List(Of String)
        For Each id As Integer In nuevas
            Dim carpeta As String = CarpetaActualizacion(id)
            For Each archivo As String In Ordenados(Directory.GetFiles(carpeta))
                If Not archivos.Contains(Path.GetFileName(archivo)) Then archivos.Add(Path.GetFileName(archivo))
            Next
            If Directory.Exists(Path.Combine(carpeta, "Scripts")) Then
                For Each script As String In Ordenados(Directory.GetFiles(Path.Combine(carpeta, "Scripts")))
                    scripts.Add("Script - " & Path.GetFileName(script))
                Next
            End If
        Next
        archivos.AddRange(scripts)
        Return archivos.ToArray()
    End Function

    Public Function descargarArchivo(ByVal nombreArchivo As String) As FiletoDownLoad
        Return Descargar(nombreArchivo, "")
    End Function

    Public Function descargarScript(ByVal nombreScript As String) As FiletoDownLoad
        Return Descargar(nombreScript, "Scripts")
    End Function

    ' El archivo de la actualización más nueva que lo tiene; Nothing si ninguna lo tiene
    Private Function Descargar(ByVal nombre As String, ByVal subcarpeta As String) As FiletoDownLoad
        If String.IsNullOrEmpty(nombre) OrElse nombre <> Path.GetFileName(nombre) OrElse nombre.Trim("."c) = "" Then
            Throw New ArgumentException("Nombre de archivo no válido: " & nombre)
        End If
        Dim ids As List(Of Integer) = Actualizaciones()
        For i As Integer = ids.Count - 1 To 0 Step -1
            Dim ruta As String = Path.Combine(CarpetaActualizacion(ids(i)), subcarpeta, nombre)
            If File.Exists(ruta) Then
                Dim contenido() As Byte = File.ReadAllBytes(ruta)
                Dim version As String = Nothing
                Try
                    version = FileVersionInfo.GetVersionInfo(ruta).FileVersion
                Catch ex As Exception
                End Try
                Return New FiletoDownLoad With {.Name = nombre, .FileSize = contenido.Length, .UrltoDownload = contenido,
                                                .Version = If(version, "0"), .IsOldVersion = False, .DateUpdate = File.GetLastWriteTime(ruta)}
            End If
        Next
        Return Nothing
    End Function

    ' Los números de las actualizaciones publicadas, de menor a mayor
    Private Function Actualizaciones() As List(Of Integer)
        Dim ids As New List(Of Integer)
        Dim raiz As String = Path.Combine(lCarpeta, "Actualizaciones")
        If Directory.Exists(raiz) Then
            For Each carpeta As String In Directory.GetDirectories(raiz)
                Dim id As Integer
                If Integer.TryParse(Path.GetFileName(carpeta), id) Then ids.Add(id)
            Next
        End If
        ids.Sort()
        Return ids
    End Function

    Private Function CarpetaActualizacion(ByVal id As Integer) As String
        Return Path.Combine(lCarpeta, "Actualizaciones", id.ToString())
    End Function

    Private Shared Function Ordenados(ByVal archivos() As String) As String()
        Array.Sort(archivos, StringComparer.Ordinal)
        Return archivos
    End Function

#End Region

#Region "Lo que mandan los clientes"

    ''' <summary>
    ''' Guarda la excepción del cliente. Regresa True si el servicio ya tiene los datos de ese cliente
    ''' (su licencia); False para que el cliente los mande (ActualizaInformacionCliente).
    ''' </summary>
    Public Function GuardarExcepcion(ByVal descripcionExcepcion As String, ByVal numeroLicencia As String) As Boolean
        Guardar("Excepcion-" & NombreSeguro(numeroLicencia) & ".txt", descripcionExcepcion)
        Return File.Exists(ArchivoCliente(numeroLicencia))
    End Function

    Public Function ActualizaInformacionCliente(ByVal dtCliente As ClientesDS.ClientesDTDataTable) As Boolean
        If dtCliente Is Nothing OrElse dtCliente.Rows.Count = 0 Then Return False
        Directory.CreateDirectory(Path.Combine(lCarpeta, "Recibido"))
        dtCliente.WriteXml(ArchivoCliente(dtCliente(0).numeroLicencia), XmlWriteMode.WriteSchema)
        Return True
    End Function

    Public Function GuardaMovimientos(ByVal resumenMovimientos As DataTable) As String
        Return GuardarTabla("Movimientos", resumenMovimientos)
    End Function

    Public Function ActualizaCatalogo(ByVal catalogoProductos As DataTable) As String
        Return GuardarTabla("Catalogo", catalogoProductos)
    End Function

    Public Function actualizaServiciosActivos(ByVal serviciosActivos As DataTable) As String
        Return GuardarTabla("ServiciosActivos", serviciosActivos)
    End Function

    Public Function GuardaMovimientosServiciosElectronicos(ByVal resumenServicios As DataTable) As String
        Return GuardarTabla("MovimientosServicios", resumenServicios)
    End Function

    Private Function GuardarTabla(ByVal tipo As String, ByVal tabla As DataTable) As String
        If tabla Is Nothing Then Return "No llegó la tabla de " & tipo
        Dim texto As New StringWriter
        tabla.WriteXml(texto, XmlWriteMode.WriteSchema)
        Guardar(tipo & ".xml", texto.ToString())
        Return "OK"
    End Function

    ' Cada envío en su archivo de Recibido, con la hora en el nombre
    Private Sub Guardar(ByVal nombre As String, ByVal contenido As String)
        Directory.CreateDirectory(Path.Combine(lCarpeta, "Recibido"))
        File.WriteAllText(Path.Combine(lCarpeta, "Recibido", Now.ToString("yyyyMMdd-HHmmss-fffffff") & "-" & nombre), If(contenido, ""), Encoding.UTF8)
    End Sub

    Private Function ArchivoCliente(ByVal numeroLicencia As String) As String
        Return Path.Combine(lCarpeta, "Recibido", "Cliente-" & NombreSeguro(numeroLicencia) & ".xml")
    End Function

    Private Shared Function NombreSeguro(ByVal texto As String) As String
        Return New String(If(texto, "").Select(Function(c) If(Char.IsLetterOrDigit(c) OrElse c = "-"c, c, "_"c)).ToArray())
    End Function

#End Region

#Region "Lo que reciben los clientes"

    ''' <summary>
    ''' Las imágenes de publicidad de la carpeta que el cliente no tiene; en nombreImagenesPV regresan las
    ''' que el cliente tiene y ya no están (para que las borre).
    ''' </summary>
    Public Function ActualizaImagenes(ByRef nombreImagenesPV As ImagenesDS.ImagenesDTDataTable, ByVal tipoLicencia As Integer) As ImagenesDS
        Dim imagenes As New ImagenesDS
        Dim delCliente As New List(Of String)
        If nombreImagenesPV IsNot Nothing Then
            For Each renglon As DataRow In nombreImagenesPV.Rows
                delCliente.Add(renglon("nombreFoto").ToString())
            Next
        End If
        Dim enCarpeta As New List(Of String)
        Dim carpeta As String = Path.Combine(lCarpeta, "Imagenes")
        If Directory.Exists(carpeta) Then
            For Each archivo As String In Ordenados(Directory.GetFiles(carpeta))
                enCarpeta.Add(Path.GetFileName(archivo))
                If Not delCliente.Contains(Path.GetFileName(archivo)) Then
                    imagenes.FotosPublicidadDT.Rows.Add(Path.GetFileName(archivo), File.ReadAllBytes(archivo))
                End If
            Next
        End If
        Dim borrar As New ImagenesDS.ImagenesDTDataTable
        For Each nombre As String In delCliente
            If Not enCarpeta.Contains(nombre) Then borrar.Rows.Add(nombre)
        Next
        nombreImagenesPV = borrar
        Return imagenes
    End Function

    Public Function ActualizaMensajesBanner() As DataSet
        Dim mensajes As New DataSet("MensajesBanner")
        Dim tabla As DataTable = mensajes.Tables.Add("MensajesBannerDT")
        tabla.Columns.Add("mensajeBanner", GetType(String))
        Dim archivo As String = Path.Combine(lCarpeta, "MensajesBanner.txt")
        If File.Exists(archivo) Then
            For Each renglon As String In File.ReadAllLines(archivo, Encoding.UTF8)
                If renglon.Trim() <> "" Then tabla.Rows.Add(renglon.Trim())
            Next
        End If
        Return mensajes
    End Function

    Public Function ActualizaServicios() As DataSet
        Dim servicios As New DataSet("ServiciosElectronicos")
        Dim tabla As DataTable = servicios.Tables.Add("ServiciosElectronicosDT")
        For Each columna As KeyValuePair(Of String, Type) In lColumnasServicios
            tabla.Columns.Add(columna.Key, columna.Value)
        Next
        Dim archivo As String = Path.Combine(lCarpeta, "Servicios.txt")
        If File.Exists(archivo) Then
            Dim renglones() As String = File.ReadAllLines(archivo, Encoding.UTF8)
            Dim titulos() As String = renglones(0).Split("|"c)
            For i As Integer = 1 To renglones.Length - 1
                If renglones(i).Trim() = "" Then Continue For
                Dim valores() As String = renglones(i).Split("|"c)
                Dim renglon As DataRow = tabla.NewRow()
                For j As Integer = 0 To Math.Min(titulos.Length, valores.Length) - 1
                    Dim columna As DataColumn = tabla.Columns(titulos(j).Trim())
                    If columna.DataType Is GetType(Boolean) Then
                        renglon(columna) = valores(j).Trim() = "1" OrElse valores(j).Trim().ToLower() = "true"
                    Else
                        renglon(columna) = Convert.ChangeType(valores(j).Trim(), columna.DataType, Globalization.CultureInfo.InvariantCulture)
                    End If
                Next
                tabla.Rows.Add(renglon)
            Next
        End If
        Return servicios
    End Function

#End Region

#Region "Estados y colonias"

    ' Localidades.txt: P|país|nombre, E|país|estado|nombre, C|país|estado|municipio|ciudad|colonia|código postal
    Private Shared Function Localidades(ByVal tipo As String) As List(Of String())
        Dim archivo As String = Path.Combine(Path.GetDirectoryName(GetType(wsActualizacion).Assembly.Location), "Localidades.txt")
        Return File.ReadAllLines(archivo, Encoding.UTF8).Select(Function(r) r.Split("|"c)).Where(Function(c) c(0) = tipo).ToList()
    End Function

    ''' <summary>Los estados del país (opcion 1).</summary>
    Public Function RegresaEstados(ByVal codigoPais As Integer, ByVal opcion As Integer) As Estados.EstadosDTDataTable
        Dim estados As New Estados.EstadosDTDataTable
        For Each estado As String() In Localidades("E")
            If CInt(estado(1)) = codigoPais Then estados.Rows.Add(CInt(estado(1)), CInt(estado(2)), estado(3))
        Next
        Return estados
    End Function

    ''' <summary>Las colonias del código postal en el país (opcion 1), y en el estado cuando viene.</summary>
    Public Function RegresaColonias(ByVal codigoPais As Integer, ByVal codigoEstado As Integer, ByVal codigoPostal As String, ByVal opcion As Integer) As ColoniasDS.ColoniasDTDataTable
        Dim colonias As New ColoniasDS.ColoniasDTDataTable
        Dim pais As String() = Localidades("P").Find(Function(p) CInt(p(1)) = codigoPais)
        Dim estados As List(Of String()) = Localidades("E")
        For Each colonia As String() In Localidades("C")
            If CInt(colonia(1)) = codigoPais AndAlso (codigoEstado = 0 OrElse CInt(colonia(2)) = codigoEstado) AndAlso colonia(6) = If(codigoPostal, "").Trim() Then
                Dim estado As String() = estados.Find(Function(e) e(1) = colonia(1) AndAlso e(2) = colonia(2))
                colonias.AddColoniasDTRow(If(pais Is Nothing, "", pais(2)), If(estado Is Nothing, "", estado(3)), colonia(3), colonia(4), colonia(5), colonia(6))
            End If
        Next
        Return colonias
    End Function

#End Region

End Class

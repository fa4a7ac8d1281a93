Imports System.Xml.Serialization
Imports System.Text
Imports Torvavan.TI.CalleRo.Attributes
Imports System.IO
Imports Torvavan.TI.CalleRo

''' <summary>
''' XmlSerializer writes only the public read-write properties, and private fields stay out of the
''' XML. A deserialized instance is built through the default constructor, so it keeps the field
''' initializers above, including the passphrase.
''' </summary>
<XmlRoot()>
Public Class LicenseServiceConfig

    Private lPuerto As Integer
    Private lMaximoConexiones As Integer
    Private lconexionesPermitidas As Integer
    Private lNombreAplicacion As String
    ''' <summary>
    ''' Passed to DataCripto both in serializar and in deserializar. Text produced by Cifrar can be
    ''' read back through Decifrar only when both sides build DataCripto with this same value.
    ''' </summary>
    Private lContraseñaArchivo As String = "CONTRASEÑA_ARCHIVO"
    ''' <summary>
    ''' Defaults to False, so an XML document without this element leaves unlimited users switched
    ''' off.
    ''' </summary>
    Private lUsuariosIlimitados As Boolean = False

#Region "    P R O P I E D A D E S "
    Public Property Puerto() As Integer
        Get
            Return lPuerto
        End Get
        Set(ByVal value As Integer)
            lPuerto = value
        End Set
    End Property

    Public Property MaximoConexiones() As Integer
        Get
            Return lMaximoConexiones
        End Get
        Set(ByVal value As Integer)
            lMaximoConexiones = value
        End Set
    End Property

    Public Property ConexionesPermitidas() As Integer
        Get
            Return lconexionesPermitidas
        End Get
        Set(ByVal value As Integer)
            lconexionesPermitidas = value
        End Set
    End Property

    Public Property NombreAplicacion() As String
        Get
            Return lNombreAplicacion
        End Get
        Set(ByVal value As String)
            lNombreAplicacion = value
        End Set
    End Property

    Public Property UsuariosIlimitados() As Boolean
        Get
            Return lUsuariosIlimitados
        End Get
        Set(ByVal value As Boolean)
            Me.lUsuariosIlimitados = value
        End Set
    End Property
#End Region

#Region "    M E T O D O S   P R I V A D O S "

    ''' <summary>
    ''' Writes the XML into memory, rewinds, copies the bytes out, and decodes them as ASCII. The
    ''' text then goes through DataCripto.Cifrar. Any failure is rethrown wrapped in a new
    ''' exception.
    ''' </summary>
    Private Function serializar() As String
        Try

            Dim serializador As New XmlSerializer(GetType(LicenseServiceConfig))
            Dim ms As New MemoryStream
            serializador.Serialize(ms, Me)
            ' Serialize leaves the stream positioned after the XML. Without rewinding, Read would
            ' copy nothing.
            If ms.Position > 0 Then
                ms.Position = 0
            End If
            Dim buffer(ms.Length) As Byte
            ms.Read(buffer, 0, ms.Length)
            ' ASCII decoding turns every byte above 127 into '?'. UTF-8 accented letters in
            ' NombreAplicacion therefore do not survive a round trip.
            Dim s As String = Encoding.ASCII.GetString(buffer)
            Dim cripto As New DataCripto(lContraseñaArchivo)
            Return cripto.Cifrar(s)

        Catch ex As Exception
            Throw New Exception("error al tratar de serializar la licencia a formato encriptado", ex)
        End Try
    End Function
    ''' <summary>
    ''' Reverses serializar. It decrypts, re-encodes as ASCII, and deserializes into a new instance
    ''' assigned to the ByRef argument. The caller's variable is replaced by that instance rather
    ''' than having its properties filled in.
    ''' </summary>
    Private Sub deserializar(ByVal cadenaSerializada As String, ByRef objeto As LicenseServiceConfig)
        Try
            Dim cripto As New DataCripto(lContraseñaArchivo)
            Dim s As String = cripto.Decifrar(cadenaSerializada)
            Dim ms As New MemoryStream(Encoding.ASCII.GetBytes(s))
            If ms.Position > 0 Then
                ms.Position = 0
            End If
            Dim serializador As New XmlSerializer(GetType(LicenseServiceConfig))
            objeto = serializador.Deserialize(ms)
            ms.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "    M E T O D O S   P U B L I C O S "
    ''' <summary>
    ''' Serializes first, so a serialization failure throws even when the path is unusable. Returns
    ''' False without writing when the folder does not exist or the path has no file name. For
    ''' example, "C:\cfg\" has an empty file name and yields False. An existing file is overwritten.
    ''' </summary>
    Public Function guardar(ByVal ruta As String) As Boolean

        Try
            Dim s As String = serializar()
            If Directory.Exists(Path.GetDirectoryName(ruta)) And _
            Path.GetFileName(ruta) <> "" Then
                File.WriteAllText(ruta, s)
                guardar = True
            Else
                guardar = False
            End If
        Catch ex As Exception
            Throw New Exception("Error al guardar el archivo de configuración", ex)
        End Try

    End Function

    ''' <summary>
    ''' The loaded instance goes only into objeto, and the instance this is called on is not
    ''' modified. When the folder or file name check fails, the method returns silently and leaves
    ''' objeto as it was. A missing file inside an existing folder makes ReadAllText throw, and the
    ''' exception is rethrown wrapped.
    ''' </summary>
    Public Sub Cargar(ByRef objeto As LicenseServiceConfig, ByVal ruta As String)
        Try
            If Directory.Exists(Path.GetDirectoryName(ruta)) And Path.GetFileName(ruta) <> "" Then
                Dim s As String = File.ReadAllText(ruta)
                deserializar(s, objeto)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar el archivo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts cipher text obtained elsewhere, such as the output of configuracionATextoEncriptado,
    ''' and runs the same decrypt-and-deserialize path as Cargar.
    ''' </summary>
    Public Sub cargarDesdeTexto(ByRef objeto As LicenseServiceConfig, ByVal textoEncriptado As String)
        Try
            deserializar(textoEncriptado, objeto)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar el archivo", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Produces the same text that guardar writes to disk, so cargarDesdeTexto can read it back.
    ''' </summary>
    Public Function configuracionATextoEncriptado() As String
        Try

            Dim ret As String = ""
            ret = serializar()
            Return ret
        Catch ex As Exception
            Throw New Exception("error al pasar la configuracion a texto", ex)
        End Try

    End Function

#End Region

End Class

''' <summary>
''' Keeps five connection settings in an encrypted text file. The salt and IV go in a second
''' file next to it.
''' </summary>
Public Class ArchivoCifrado

    Public Enum UbicacionArchivosConexion
        UAC_RutaFija = 0
        UAC_RutaUser = 1
    End Enum

    Private lsPathArchivosConexion As String    'Ruta en donde se encuentran los dos archivos
    Private lsLlaveCifrarArchisvos As String
    Private lstrArchivo_DTS As String           'La ruta completa del archivo de configuración
    Private lstrArchivo_SIV As String            'La ruta completa del archivo SIV
    Private lmscSifrar As MSCrypto
    'Estos valores se dejan actualizados cuando se entra al menú de búsqueda y actualizacion de ubicacion
    'de datos.
    'Estos valores se actualizan sin importar que tipo de conexion se esta eligiendo
    Private lblnAutenticacionActual As Boolean  'Punto de guardar si es autenticación integrada
    Private lstrUsuarioActual As String             'El usuario de la última persona que elijio conectarse
    Private lstrPasswordActual As String               'El password de la última persona que elijio conectarse
    Private lstrServidorActual As String        'El servidor de la última persona que elijio conectarse
    Private lstrBDActual As String              'La bd de la última persona que elijio conectarse
    Private luacUbicacionArchivosConexion As UbicacionArchivosConexion

    'Punto de tener criptado el archivo
    Public Sub New(ByVal uacConfigPathFiles As UbicacionArchivosConexion, ByVal sPathArchivosConexion As String, ByVal sLlaveCifrarArchisvos As String)
        Try
            luacUbicacionArchivosConexion = uacConfigPathFiles
            lmscSifrar = New MSCrypto(MSCrypto.Tipo_Cifrado.Rijndael)
            lsLlaveCifrarArchisvos = sLlaveCifrarArchisvos
            lsPathArchivosConexion = sPathArchivosConexion

            ' The value assigned above is replaced here by the resolved folder.
            lsPathArchivosConexion = Me.DirectorioUsuario(sPathArchivosConexion)
            'Nombre de los archivos con los que cuenta este objeto
            lstrArchivo_DTS = lsPathArchivosConexion & "\sysobjdts.sys"
            ' Both files are needed together: each save writes a new salt and IV, so a data
            ' file only decrypts with the IV file written alongside it.
            lstrArchivo_SIV = lsPathArchivosConexion & "\sysobjsiv.sys"

            lblnAutenticacionActual = False
            lstrUsuarioActual = ""
            lstrPasswordActual = ""
            lstrServidorActual = ""
            lstrBDActual = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de tipo Archivo Cifrado.", ex)
        End Try
    End Sub
    '*****************************************************************
    Public Property AutenticacionActualWindows() As Boolean
        Get
            AutenticacionActualWindows = lblnAutenticacionActual
        End Get
        Set(ByVal Value As Boolean)
            lblnAutenticacionActual = Value
        End Set
    End Property
    Public Property UsuarioActual() As String
        Get
            UsuarioActual = lstrUsuarioActual
        End Get
        Set(ByVal Value As String)
            lstrUsuarioActual = Value
        End Set
    End Property
    Public Property PasswordActual() As String
        Get
            PasswordActual = lstrPasswordActual
        End Get
        Set(ByVal Value As String)
            lstrPasswordActual = Value
        End Set
    End Property
    Public Property ServidorActual() As String
        Get
            ServidorActual = lstrServidorActual
        End Get
        Set(ByVal Value As String)
            lstrServidorActual = Value
        End Set
    End Property
    Public Property BDActual() As String
        Get
            BDActual = lstrBDActual
        End Get
        Set(ByVal Value As String)
            lstrBDActual = Value
        End Set
    End Property
    Public ReadOnly Property ExistenArchivos() As Boolean
        Get
            ' Only true when both the data file and the salt and IV file exist.
            ExistenArchivos = System.IO.File.Exists(lstrArchivo_DTS) And System.IO.File.Exists(lstrArchivo_SIV)
        End Get
    End Property

    '************************************
    'Método para leer del archivo y llenar la info que tiene este objeto.
    Public Sub leerArchivo()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim lbErrorAbrirArchivo As Boolean = False
        Dim lbDescifrado As Boolean = False
        Dim file As System.IO.StreamReader = Nothing
        Try
            ' When the data file does not exist, the current values are kept unchanged.
            If System.IO.File.Exists(lstrArchivo_DTS) Then
                'Des-encripta el archivo "sysobjdts.sys" con la llave de decifrado
                With lmscSifrar
                    .Password = lsLlaveCifrarArchisvos
                    .SaltIVFile = lstrArchivo_SIV
                    .SourceFileName = lstrArchivo_DTS
                    ' The data file is decrypted in place so it can be read as plain text
                    ' below.
                    .DecryptFile()
                End With
                lbDescifrado = True

                file = System.IO.File.OpenText(lstrArchivo_DTS)
                'Lee los 5 datos de conexión
                lblnAutenticacionActual = CType(file.ReadLine, Boolean)
                lstrUsuarioActual = file.ReadLine
                lstrPasswordActual = file.ReadLine
                lstrServidorActual = file.ReadLine
                lstrBDActual = file.ReadLine
                ' The reader must be closed before EncryptFile rewrites the same file.
                If Not file Is Nothing Then file.Close()

                'Vuelve a encriptar el archivo
                lmscSifrar.EncryptFile()
                lbDescifrado = False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los datos.", ex)
        Finally
            If Not file Is Nothing Then file.Close()
            If lbDescifrado Then lmscSifrar.EncryptFile()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    '******************************************************************************
    'Se guarda la información que tiene este objeto. Esto pasa prácticamente
    'al entrar a la opción de configurar ubicación de datos y alterar su configuración
    ' o simplemente, en cualquier punto que la configuración sea modificada.
    '******************************************************************************
    Public Function Guardar() As Boolean
        Dim lswrFichero As System.IO.StreamWriter = Nothing
        Dim lbTextoPlano As Boolean = False
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            'Encripta el archivo que contiene la descripción del servidor y la db físicamente.
            If Not System.IO.Directory.GetParent(lstrArchivo_DTS).Exists Then
                System.IO.Directory.CreateDirectory(System.IO.Directory.GetParent(lstrArchivo_DTS).FullName)
            End If
            ' Overwrites any previous data file with plain text, which is encrypted
            ' immediately after.
            lswrFichero = System.IO.File.CreateText(lstrArchivo_DTS)
            lbTextoPlano = True

            'Escribe los cinco datos de conexión
            lswrFichero.WriteLine(CType(lblnAutenticacionActual, String))
            lswrFichero.WriteLine(lstrUsuarioActual)
            lswrFichero.WriteLine(lstrPasswordActual)
            lswrFichero.WriteLine(lstrServidorActual)
            lswrFichero.WriteLine(lstrBDActual)
            lswrFichero.Flush()
            lswrFichero.Close()

            'Encripta el archivo generado usando la llave default
            With lmscSifrar
                .Password = lsLlaveCifrarArchisvos
                ' A new salt and IV file is written on every save, replacing the previous one.
                .CreateSaltIVFile(lstrArchivo_SIV)
                .SaltIVFile = lstrArchivo_SIV
                .SourceFileName = lstrArchivo_DTS
                .EncryptFile()
            End With
            lbTextoPlano = False

            ' Failures throw instead of returning False, so True is the only value returned.
            Return True
        Catch ex As Exception
            Throw New Exception("Error al intentar guardar la información.", ex)
        Finally
            If lbTextoPlano Then
                If Not lswrFichero Is Nothing Then lswrFichero.Close()
                System.IO.File.Delete(lstrArchivo_DTS)
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function
    '************************************
    Private Function DirectorioUsuario(ByVal sRutaFija As String) As String
        Dim salSplitPathUserName() As String
        'DOMINIO\usuario; con Mono la identidad de Windows trae solo el usuario, por eso se arma así
        Dim sPathUserName As String = System.Environment.UserDomainName & "\" & System.Environment.UserName
        Dim sRegresa As String = ""
        'Separa la información del usuario actual de windows (su nombre).
        salSplitPathUserName = sPathUserName.Split(New Char() {"\"c})
        If salSplitPathUserName.Length = 2 Then
            Select Case luacUbicacionArchivosConexion
                Case UbicacionArchivosConexion.UAC_RutaFija
                    sRegresa = sRutaFija & "\sqlConexion"
                Case UbicacionArchivosConexion.UAC_RutaUser
                    sRegresa = DirectorioAplicacion() & "\sqlConexion\" & sPathUserName
            End Select
        Else
            Throw New Exception("El usuario actual no es un usuario valido de windows. Consulte con su administrador de sistemas")
        End If
        ' With a location value outside the enum this stays empty, and the files resolve to
        ' \sysobjdts.sys and \sysobjsiv.sys.
        Return sRegresa
    End Function
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Function DirectorioAplicacion() As String
        'La ruta actual desde donde se ejecuta un programa
        Return System.IO.Directory.GetParent(System.Windows.Forms.Application.ExecutablePath).FullName
    End Function

End Class

Imports System.Management
Imports System.Windows.Forms
Imports System.Web
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Xml
Imports Ionic.Zip
Imports System.Collections.Generic
Imports System.Net.Mail

Public Class UtilCls

    ''' <summary>
    ''' Funcion diseñada para enviar correos
    ''' </summary>
    ''' <param name="cuentacorreo">cuenta que envia el correo</param>
    ''' <param name="pwd">contraseña de la cuenta</param>
    ''' <param name="destinatarios">lista de clave de correo destino</param>
    ''' <param name="ccp">lista de Cuentas de correo que van a copia</param>
    ''' <param name="asunto">Asunto del mensaje</param>
    ''' <param name="cuerpo">cuerpo del mensaje puede ir en formato HTML o Plain depende del objeto mensajehtml</param>
    ''' <param name="adjuntos">lista de archivos que se van a adjuntar (ruta completa)</param>
    ''' <param name="mensajehtml">Indica si el mensaje es html</param>
    Public Shared Function EnviarMail(ByVal cuentacorreo As String, ByVal pwd As String, ByVal destinatarios As List(Of String), ByVal ccp As List(Of String), ByVal asunto As String, _
                                            ByVal cuerpo As String, ByVal adjuntos As List(Of String), ByVal mensajehtml As Boolean) As Boolean

        Try
            Using mail As New System.Net.Mail.MailMessage

                For Each dest As String In destinatarios
                    If CorreoValido(dest) = True Then
                        mail.To.Add(dest)
                    End If
                Next

                For Each cop As String In ccp
                    If CorreoValido(cop) = True Then
                        mail.CC.Add(cop)
                    End If
                Next

                Dim index As Integer
                For Each rutaarchivo As String In adjuntos
                    Dim f As New FileInfo(rutaarchivo)
                    mail.Attachments.Add(New System.Net.Mail.Attachment(f.FullName))
                    mail.Attachments(index).Name = f.Name
                    index += 1
                Next

                'cuenta de envio
                mail.From = New System.Net.Mail.MailAddress(cuentacorreo)

                'asunto del mensaje
                mail.Subject = asunto
                mail.BodyEncoding = System.Text.Encoding.UTF8

                'añado codificación y versión html al mensaje
                mail.IsBodyHtml = mensajehtml

                mail.Body = cuerpo

                'añado vista alternativa
                mail.AlternateViews.Add(AlternateView.CreateAlternateViewFromString(cuerpo, Nothing, If(mensajehtml, System.Net.Mime.MediaTypeNames.Text.Html, System.Net.Mime.MediaTypeNames.Text.Plain)))

                'creamos el cliente smtp y definimos sus características, puerto, encriptación, datos del servidor que hace la retransmisión
                Dim smtp As New System.Net.Mail.SmtpClient

                With smtp
                    .UseDefaultCredentials = False

                    .Port = 25
                    .Host = "smtp.example"
                    .EnableSsl = False

                    .Credentials = New System.Net.NetworkCredential(cuentacorreo, pwd)
                    .Send(mail)
                End With
            End Using

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Valida la existencia de  la activación dela licencia.
    ''' PosibleExcepcion: ErrorValidacion
    ''' </summary>
    ''' <param name="serial"></param>
    Public Shared Function validarActivacion(ByVal serial As String, ByVal pwdfile As String, ByVal pwdZip As String) As Boolean
        Try
            Dim serialb64 As String
            Dim ArchivoActivacion As String

            serialb64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(serial))
            ArchivoActivacion = Environment.GetEnvironmentVariable("windir") & "\system32\" & serialb64 & ".zip"

            If (File.Exists(ArchivoActivacion)) Then
                Dim zip As ZipFile = ZipFile.Read(ArchivoActivacion)
                Dim ms As New MemoryStream
                Dim zpt As ZipEntry

                zpt = zip.Item(0)
                zpt.ExtractWithPassword(ms, pwdZip)

                Dim contenidoaux As String = System.Text.Encoding.ASCII.GetString(ms.ToArray)
                Dim contenido As String = contenidoaux.Replace("?", "")
                Dim licencia As String = EncriptadorDeArchivos.Cifrado(2, 1, contenido, pwdfile, pwdfile)
                ms.Close()
                Dim doc As XmlDocument = New XmlDocument
                doc.LoadXml(licencia)
                zip.Dispose()
                Dim root As XmlNode = doc.DocumentElement


                'Comparamos los datos de la activacion con los datos del registro de windows

                Dim registros As Hashtable = obtenerRegistrosSerial(serial)

                If registros IsNot Nothing Then
                    If registros.Count = 0 Then Return False

                    If Not root.SelectSingleNode("UUID").InnerText = registros("UUID").ToString Then Return False
                    If Not root.SelectSingleNode("Date").InnerText = registros("Date").ToString Then Return False
                    If Not root.SelectSingleNode("Poliza").InnerText = registros("Poliza").ToString Then Return False
                    If Not root.SelectSingleNode("Serial").InnerText = registros("Serial").ToString Then Return False
                    If Not root.SelectSingleNode("TipoLicencia").InnerText = registros("TipoLicencia").ToString Then Return False
                    If Not root.SelectSingleNode("HuellaDigital").InnerText = obtenerhuellaDigitalSha1() Then Return False

                    Return True
                Else
                    Return False
                End If

            End If

            Return False

        Catch ex As Exception
            Throw New Exception("error al validar la licencia", ex)
        End Try

    End Function

    ''' <summary>
    ''' Aumenta el contador de intentos de la licencia
    ''' </summary>
    ''' <param name="serial">serial de la licencia que contiene el contador</param>
    ''' <param name="pwdfile">Contraseña con la que se cifro el archivo en cuestion</param>
    ''' <param name="pwdZip">Contraseña con la ql se comprimio el archivo (vigencia)</param>
    ''' <returns>Verdadero si lo logro Falso si fue imposible actualizar el archivo</returns>
    ''' <remarks>Esta funcion actualiza el la fecha de modificacion este dato en crucial para validar la vigencia</remarks>
    Public Shared Function AumentarContadorCaducidad(ByVal serial As String, _
        ByVal pwdfile As String, ByVal pwdZip As String) As Boolean
        Try

            Dim serialb64 As String
            Dim ArchivoActivacion As String

            serialb64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(serial))
            ArchivoActivacion = Environment.GetEnvironmentVariable("windir") & "\system32\" & serialb64 & ".zip"

            'verificamos si la vigencia ha sido alterada
            If (File.Exists(ArchivoActivacion)) Then
                Dim procesado As New DateTime(2009, 1, 15, 12, 0, 0)
                Dim fechaproceso As DateTime = File.GetLastWriteTime(ArchivoActivacion)

                If Not fechaproceso = procesado Then
                    Return False
                End If

                'primero obtenemos la licencia y la desciframos del archivo
                Dim zip As ZipFile = ZipFile.Read(ArchivoActivacion)
                Dim ms As New MemoryStream
                Dim zpt As ZipEntry

                zpt = zip.Item(0)
                zpt.ExtractWithPassword(ms, pwdZip)

                Dim contenidoaux As String = System.Text.Encoding.ASCII.GetString(ms.ToArray)
                Dim contenido As String = contenidoaux.Replace("?", "")
                Dim licencia As String = EncriptadorDeArchivos.Cifrado(2, 1, contenido, pwdfile, pwdfile)
                ms.Close()

                'Editamos el archivo con el nuevo contador y volvemos a cifrar
                Dim doc As XmlDocument = New XmlDocument
                doc.LoadXml(licencia)
                Dim root As XmlNode = doc.DocumentElement
                root.SelectSingleNode("Vencimiento").InnerText = (IIf(root.SelectSingleNode("Vencimiento").InnerText Is Nothing, 0, Val(root.SelectSingleNode("Vencimiento").InnerText)) + 1).ToString
                zip.Password = pwdZip
                zip.UpdateEntry(serialb64 & ".txt", EncriptadorDeArchivos.Cifrado(1, 1, doc.InnerXml, pwdfile, pwdfile))
                zip.Dispose()
                zip.Save(Environment.GetEnvironmentVariable("windir") & "\system32\" & serialb64 & ".zip")

                System.IO.File.SetCreationTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & serialb64 & ".zip", New DateTime(2009, 1, 15, 12, 0, 0))
                System.IO.File.SetLastWriteTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & serialb64 & ".zip", New DateTime(2009, 1, 15, 12, 0, 0))

                Return True
            End If

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' regresa los registro guardados en la licencia
    ''' </summary>
    ''' <param name="serial"></param>
    Public Shared Function obtenerRegistrosSerial(ByVal serial As String) As Hashtable
        Try
            Dim tabla As New Hashtable
            Dim path As String = "Software\Microsoft\.NETFramework\v2.0.50727\Extensions\" & serial
            Dim con As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path, False)
            If con IsNot Nothing Then

                tabla.Add("UUID", IIf(Not con.GetValue("UUID") Is Nothing, con.GetValue("UUID").ToString, ""))
                tabla.Add("Date", IIf(Not con.GetValue("Date") Is Nothing, con.GetValue("Date").ToString, ""))
                tabla.Add("Serial", IIf(Not con.GetValue("Serial") Is Nothing, con.GetValue("Serial").ToString, ""))
                tabla.Add("Poliza", IIf(Not con.GetValue("Poliza") Is Nothing, con.GetValue("Poliza").ToString, ""))

                tabla.Add("VigenciaDias", IIf(Not con.GetValue("VigenciaDias") Is Nothing, con.GetValue("VigenciaDias").ToString, ""))
                tabla.Add("TipoLicencia", IIf(Not con.GetValue("TipoLicencia") Is Nothing, con.GetValue("TipoLicencia").ToString, ""))
                tabla.Add("UsuariosIlimitados", IIf(Not con.GetValue("UsuariosIlimitados") Is Nothing, con.GetValue("UsuariosIlimitados").ToString, ""))

                tabla.Add("MaximoUsuarios", IIf(Not con.GetValue("MaximoUsuarios") Is Nothing, con.GetValue("MaximoUsuarios").ToString, ""))
                tabla.Add("UsuariosActuales", IIf(Not con.GetValue("UsuariosActuales") Is Nothing, con.GetValue("UsuariosActuales").ToString, ""))

                Return tabla
            Else
                Return New Hashtable
            End If

        Catch ex As Exception
            Throw New Exception("error al tratar de leer los registros", ex)
        End Try
    End Function

    ''' <summary>
    ''' regresa la huella digital de la computadora
    ''' </summary>
    ''' <remarks>POSIBLE ERROR: no se obtiene la base de datos de windows, se debe a los permisos de usuario, se debe ejecuztar el programa de adminsitrador para obtenre la información</remarks>
    Public Shared Function obtenerhuellaDigitalSha1() As String
        Try
            Dim managmentobjDisco As ManagementObjectSearcher
            Dim DiscoTarjeta As String
            Dim ListaHD As New List(Of HD)
            Dim managmentobj As Object
            Dim colecion As Object
            Dim k As Integer
            Dim serialBios As String
            Dim data As ManagementObject

            managmentobjDisco = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive where interfaceType <>'usb' and MediaType like 'Fixed hard disk%'")

            For Each obj0 As ManagementObject In managmentobjDisco.Get
                Dim hdd As HD = New HD
                hdd.Modelo = If(obj0("Model") Is Nothing, "", obj0("Model").ToString)
                hdd.Tipo = If(obj0("InterfaceType") Is Nothing, "", obj0("InterfaceType").ToString)
                hdd.DeviceID = obj0("DeviceID").ToString
                ListaHD.Add(hdd)
            Next

            managmentobjDisco = New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            k = 0

            For Each obj0 As ManagementObject In managmentobjDisco.Get
                DiscoTarjeta = IIf(obj0("tag").ToString = Nothing, "", obj0("tag").ToString)
                Dim hdaux As HD = New HD

                For Each hditem As HD In ListaHD
                    If DiscoTarjeta = hditem.DeviceID Then
                        hdaux = hditem
                        If obj0("SerialNumber") Is Nothing Then
                            hdaux.Serial = ""
                        Else
                            hdaux.Serial = obj0("SerialNumber").ToString
                        End If

                    End If

                Next
            Next

            managmentobj = New ManagementObjectSearcher("select * from Win32_Bios")
            colecion = managmentobj.Get

            For Each data In colecion
                serialBios = If(data("SerialNumber") Is Nothing, "", data("SerialNumber").ToString)
            Next

            Dim sha As New SHA1Managed()
            Dim hdLista As HD
            Dim SerialtextoPlano As String = ""
            Dim DiscotextoPlano As String = ""
            Dim tipotextoPlano As String = ""
            Dim huellaD As String = ""
            For Each hdLista In ListaHD
                SerialtextoPlano += hdLista.Serial
                DiscotextoPlano += hdLista.Tipo
                tipotextoPlano += hdLista.Modelo
            Next
            huellaD = SerialtextoPlano + DiscotextoPlano + tipotextoPlano + serialBios
            Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(huellaD)))

        Catch ex As Exception
            Throw New Exception("error al tratar de leer la huellaDigital", ex)
        End Try

    End Function

    ''' <summary>
    ''' valida que el caracter sea una letra, caracteres numericos0 false
    ''' </summary>
    ''' <param name="chr">letra a validar</param>
    ''' <returns>verdadero si la cadena es valida</returns>
    Public Shared Function Esletra(ByVal chr As Char) As Boolean
        Dim mask As String
        mask = "aAbBcCdDeEfFgGhHiIjJkKlLmMnNñÑoOpPqQrRsStTuUvVwWxXyYzZ.& '"
        If mask.Contains(chr) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Valida si la cadena de texto es numericas
    ''' </summary>
    ''' <param name="chr"></param>
    Public Shared Function esNumero(ByVal chr As Char) As Boolean
        Dim mask As String
        mask = "0123456789"
        If mask.Contains(chr) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Validamos el formato de la cuenta de correo ver RFC
    ''' </summary>
    ''' <param name="correo"></param>
    Public Shared Function CorreoValido(ByVal correo As String) As Boolean
        Dim validador As New System.Text.RegularExpressions.Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")

        Return validador.IsMatch(correo)
    End Function

    Public Shared Function convetirASha1(ByVal exp As String) As String

        Dim SHA1 As New SHA1Managed
        Try

            Dim txtByte() As Byte
            Dim vConvertido() As Byte
            Dim valor As String

            txtByte = System.Text.ASCIIEncoding.ASCII.GetBytes(exp)
            vConvertido = SHA1.ComputeHash(txtByte, 0, txtByte.Length)

            valor = Convert.ToBase64String(vConvertido)

            Return valor

        Catch ex As Exception
            Throw New Exception("ocurrio un error al intentar encriptar la cadena", ex)
        End Try

    End Function

    ''' <summary>
    ''' Crea el archivo de versión temporal con el número de entradas pasado como parámetro
    ''' </summary>
    ''' <param name="solucion">Sullución o producto similar</param>
    ''' <param name="encryptkey">contraseña para cifrar el archivo de entrada</param>
    ''' <param name="iniciosDeSistema">Contador con el número de entradas que tendrá la licencia</param>
    ''' <param name="volverAcrearLicencia">Si se pasa un true, el contador de entradas regresa al original </param>
    Public Shared Function crearActivacionTemporal(ByVal solucion As String, ByVal encryptkey As String, ByVal iniciosDeSistema As Integer, ByVal volverAcrearLicencia As Boolean) As Boolean
        Try
            If volverAcrearLicencia = False AndAlso ExisteActivacionTemporal(solucion, encryptkey) = True Then Return False

            Dim entradasreconvertido As String
            Dim nombrevariable As String = "Trial " & solucion
            Dim licencia As New StringBuilder

            licencia.AppendLine("<ConfiguracionTemporal>")
            licencia.AppendLine("<FechaInstalacion>" & DateTime.Now.ToString & "</FechaInstalacion>")
            licencia.AppendLine("<Entradas>" & iniciosDeSistema.ToString & "</Entradas>")
            licencia.AppendLine("<Vencida>False</Vencida>")
            licencia.AppendLine("</ConfiguracionTemporal>")

            entradasreconvertido = EncriptadorDeArchivos.Cifrado(1, 1, nombrevariable, encryptkey, encryptkey).Replace("=", "")
            Dim valortemporal As String = EncriptadorDeArchivos.Cifrado(1, 1, licencia.ToString, encryptkey, encryptkey)
            Environment.SetEnvironmentVariable(entradasreconvertido, valortemporal, EnvironmentVariableTarget.Machine)

            'Creamos el archivo de respaldo
            Dim pathlicenciaBytemp As String = Environment.GetEnvironmentVariable("windir") & "\system32\" & entradasreconvertido & ".zip"
            If File.Exists(pathlicenciaBytemp) Then
                Dim zip As New Ionic.Zip.ZipFile(pathlicenciaBytemp)
                zip.Password = encryptkey
                zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression
                zip.AddEntry(entradasreconvertido & ".txt", valortemporal)
                zip.Save(pathlicenciaBytemp)
            End If

            Return True

        Catch ex As Exception
            Throw New Exception("error inesperado al crear la activación temporal", ex)
        End Try
    End Function

    ''' <summary>
    ''' Disminuye 1 al número de entradas temporales 
    ''' </summary>
    ''' <param name="solucion">Sullución o producto similar</param>
    ''' <param name="encryptKey">contraseña para cifrar el archivo de entrada</param>
    Public Shared Sub disminuirEntradas(ByVal solucion As String, ByVal encryptKey As String)
        Try
            Dim root As XmlNode
            Dim doc As New XmlDocument
            Dim nombrevariable As String = EncriptadorDeArchivos.Cifrado(1, 1, "Trial " & solucion, encryptKey, encryptKey).Replace("=", "")
            doc.LoadXml(EncriptadorDeArchivos.Cifrado(2, 1, Environment.GetEnvironmentVariable(nombrevariable, EnvironmentVariableTarget.Machine), encryptKey, encryptKey))
            root = doc.DocumentElement

            If CInt(root.SelectSingleNode("Entradas").InnerText) > 0 And Not CBool(root.SelectSingleNode("Vencida").InnerText) Then
                root.SelectSingleNode("Entradas").InnerText = (CInt(root.SelectSingleNode("Entradas").InnerText) - 1).ToString
            End If

            Dim valortemporal As String = EncriptadorDeArchivos.Cifrado(1, 1, doc.InnerXml, encryptKey, encryptKey)
            Environment.SetEnvironmentVariable(nombrevariable, valortemporal, EnvironmentVariableTarget.Machine)

        Catch ex As Exception
            Throw New Exception("error inesperado", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Regresa el número de entradas disponibles
    ''' </summary>
    ''' <returns>número de entradas disponibles</returns>
    ''' <remarks>posible excepcion: ErrorLectura </remarks>
    ''' <param name="solucion">Sullución o producto similar</param>
    ''' <param name="encryptKey">contraseña para cifrar el archivo de entrada</param>
    Public Shared Function EntradasDisponibles(ByVal solucion As String, ByVal encryptKey As String) As Integer
        Try
            Dim root As XmlNode
            Dim doc As New XmlDocument
            Dim valor As Integer
            Dim nombrevariable As String = EncriptadorDeArchivos.Cifrado(1, 1, "Trial " & solucion, encryptKey, encryptKey).Replace("=", "")
            Dim entradasrecoovertidas As String = EncriptadorDeArchivos.Cifrado(2, 1, Environment.GetEnvironmentVariable(nombrevariable, EnvironmentVariableTarget.Machine), encryptKey, encryptKey)
            doc.LoadXml(entradasrecoovertidas)
            root = doc.DocumentElement
            valor = 0
            Integer.TryParse(root.SelectSingleNode("Entradas").InnerText, valor)
            doc = Nothing
            Return valor

        Catch ex As Exception
            Throw New Exception("error al leer licencia temporal", ex)
        End Try
    End Function
    ''' <summary>
    ''' Valida si ya existe una activación temporal para el producto actual
    ''' </summary>
    ''' <param name="solucion">Sullución o producto similar</param>
    ''' <param name="encryptKey">contraseña para cifrar el archivo de entrada</param>
    Public Shared Function ExisteActivacionTemporal(ByVal solucion As String, ByVal encryptKey As String) As Boolean
        Try
            Dim nombrevariable As String = EncriptadorDeArchivos.Cifrado(1, 1, "Trial " & solucion, encryptKey, encryptKey).Replace("=", "")
            Dim valor As Object = Environment.GetEnvironmentVariable(nombrevariable, EnvironmentVariableTarget.Machine)
            If valor = String.Empty Then Return False Else Return True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Elimina los archivos del equipo que proboque una padida de la licencia
    ''' </summary>
    ''' <param name="serial">serial a eliminar de los archivos ubicados en la carpeta system32</param>
    Public Shared Sub EliminarRespaldoLicencia(ByVal serial As String)
        Dim serialb64 As String
        Dim archivoLIC As String

        serialb64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(serial))
        archivoLIC = Environment.GetEnvironmentVariable("windir") & "\System32\" & serialb64 & ".zip"

        Try
            If (File.Exists(archivoLIC)) Then
                File.SetAttributes(archivoLIC, FileAttributes.Normal)
                File.Delete(archivoLIC)
            End If

        Catch ex As Exception
            Throw New Exception("error al eliminar archivo", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Elimina el registro asociado con el serial pasado como parámetro
    ''' </summary>
    ''' <param name="serial">serial que se va eliminar de los registros</param>
    Public Shared Sub EliminarRegistroWindows(ByVal serial As String)
        Try
            Dim path As String = "SOFTWARE\Microsoft\.NETFramework\v2.0.50727\Extensions"
            Dim hkml As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path, True)
            hkml.DeleteSubKey(serial)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' crea un respaldo del archivo de regsitro en formato reg
    ''' </summary>
    ''' <param name="serial">serial del archivo de registro que se desea respaldar</param>
    Public Shared Sub RespaldarRegistrosDeInstalacion(ByVal serial As String)
        Try
            Dim informacionRegistro As Hashtable
            Dim archivoReg As StringBuilder
            informacionRegistro = obtenerRegistrosSerial(serial)
            If informacionRegistro.Count > 0 Then
                archivoReg = New StringBuilder
                With archivoReg
                    .AppendLine("Windows Registry Editor Version 5.00")
                    .AppendLine("[HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\.NETFramework\v2.0.50727\Extensions\" & serial & "]")
                    .AppendLine("""UUID""=""" & informacionRegistro("UUID").ToString & """")
                    .AppendLine("""Date""=""" & informacionRegistro("Date").ToString & """")
                    .AppendLine("""Serial""=""" & informacionRegistro("Serial").ToString & """")
                    .AppendLine("""Poliza""=""" & informacionRegistro("Poliza").ToString & """")
                    .AppendLine("""vigenciaDias""=""" & informacionRegistro("VigenciaDias").ToString & """")
                    .AppendLine("""TipoLicencia""=""" & informacionRegistro("TipoLicencia").ToString & """")
                    .AppendLine("""UsuariosIlimitados""=""" & informacionRegistro("UsuariosIlimitados").ToString & """")
                    .AppendLine("""MaximoUsuarios""=""" & informacionRegistro("MaximoUsuarios").ToString & """")
                    .AppendLine("""UsuariosActuales""=""" & informacionRegistro("UsuariosActuales").ToString & """")
                    .AppendLine()
                    File.WriteAllText("Respaldo.reg", archivoReg.ToString, System.Text.Encoding.Unicode)
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Class HD
        Public Property Modelo As String
        Public Property Tipo As String
        Public Property Serial As String
        Public Property DeviceID As String
    End Class

    ''' <summary>
    ''' Consume el servicio web para validar que la licencia es auténtica
    ''' </summary>
    ''' <param name="urlServicio">Ruta donde se obtiene el servicio (ruta URL)</param>
    ''' <param name="serial">Serial a validar, el servidor corrobora si es un serial auténtico</param>
    ''' <returns>Objeto de servidor con datos leídos del servicio de validación</returns>
    Public Shared Function obtenerLicenciaServidor(ByVal urlServicio As String, ByVal serial As String) As ServicioActivacion.ObtenerDatosServidorLicenciasResponse
        Try
            Dim servicio As New ServicioActivacion.Service1
            Dim respuesta As ServicioActivacion.ObtenerDatosServidorLicenciasResponse
            servicio.Url = urlServicio
            respuesta = servicio.ObtenerDatosServidorLicencia(serial)
            Return respuesta
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la licencia Servidor", ex)
        End Try
    End Function
End Class

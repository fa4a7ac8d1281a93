/*
 * Sends one request string to a TCP server and returns its reply. The text becomes one byte per
 * char, goes through TDES with the key and vector given at construction, and gets a three-byte
 * header: a two-byte big-endian length and a chain id byte. It is then written on a fresh
 * connection. The reply is read by its own two-byte length prefix, stripped, passed back through
 * TDES and turned into text. Each exchange opens and closes the TcpClient held in a shared field,
 * and every failing step is logged and reported as false rather than thrown.
 */
using System;
using System.Text;

using System.Net;
using System.Net.Sockets;

namespace DllBatchDeReversos
{
    public class ConexionSocket
    {
        private string elHost = string.Empty;
        private int elPuerto;
        /// <summary>
        /// Overwritten by the constructor. TcpClient reads this value as milliseconds for both the
        /// send and the receive timeout.
        /// </summary>
        private int elTimeout = 1000;
        private string elError = string.Empty;
        private string laRespuesta = string.Empty;

        private string elVectorInicial = string.Empty;
        private string laLlaveDeCifrado = string.Empty;
        private int elIdCadena;

        private TDES unTDES;
        private byte[] laRespuestaEnBytes = new byte[1024];
        /// <summary>
        /// Replaced on each Conecta and closed by Desconecta. The send and receive steps of one
        /// exchange share it, so two exchanges running at once on one instance would overwrite each
        /// other's client.
        /// </summary>
        private TcpClient elClienteTCP;

        /// <summary>
        /// Only stores the connection and cipher settings; nothing connects until VerificaConexion
        /// or EnviaYRecibeMensaje is called.
        /// </summary>
        public ConexionSocket(string unHost, int unPuerto, int unTimeout, string unVectorInicial, string unaLlaveDeCifrado, int unIdCadena)
        {
            elHost = unHost;
            elPuerto = unPuerto;
            elTimeout = unTimeout;
            unTDES = new TDES();
            elVectorInicial = unVectorInicial;
            laLlaveDeCifrado = unaLlaveDeCifrado;
            elIdCadena = unIdCadena;
        }
        /// <summary>
        /// elHost must be a literal IP address, because IPAddress.Parse is used and no name lookup
        /// happens. A host name throws, and the error is logged at level 2 and reported as false.
        /// </summary>
        private bool Conecta()
        {
            bool conecto = false;
            try
            {
                elClienteTCP = new TcpClient();
                elClienteTCP.SendTimeout = elTimeout;
                elClienteTCP.ReceiveTimeout = elTimeout;
                elClienteTCP.Connect(IPAddress.Parse(elHost), elPuerto);
                conecto = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(
                    System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al conectar con " + elHost + ":" + elPuerto + 
                    " con timeout " + elTimeout + ":" +
                    e.Message,
                    2);
                // Closing the client that failed to connect releases its socket before the next
                // attempt makes a new one.
                if (elClienteTCP != null)
                    elClienteTCP.Close();
            }
            return conecto;
        }
        /// <summary>
        /// Closes the current client. Errors are logged at level 5 and reported as false, never
        /// thrown.
        /// </summary>
        private bool Desconecta()
        {
            bool desconecto = false;
            try
            {
                elClienteTCP.Close();
                desconecto = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(
                    System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al desconectar de " + elHost + ":" + elPuerto + 
                    " con timeout " + elTimeout + ":" +
                    e.Message,
                    5);
            }
            return desconecto;
        }

        /// <summary>
        /// Connects and disconnects at once. It returns false when the connection succeeds and true
        /// when it fails.
        /// </summary>
        public bool VerificaConexion()
        {
            if (Conecta())
            {
                this.Desconecta();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Each step runs only when the one before it succeeded. The first failure is logged and
        /// the method returns false with mensajeRespuestaISO empty. Only a full round trip sets the
        /// reply text and returns true.
        /// </summary>
        public bool EnviaYRecibeMensaje(string mensajePeticionISO, out string mensajeRespuestaISO)
        {
            bool realizoTransaccion = false;
            bool cifro = false, descifro = false;
            Byte[] mensajePeticionISOEnBytes = null;
            Byte[] mensajePeticionISOEnBytesConCifrado = null;
            Byte[] mensajePeticionISOEnBytesConCifradoYHeader = null;
            Byte[] respuestaEnBytes = null;
            Byte[] respuestaEnBytesDescifrada = null;
            string respuestaEnString = string.Empty;

            // Set first, so every early exit leaves the out parameter empty instead of unassigned.
            mensajeRespuestaISO = string.Empty;

            if (this.MensajeStringToByte(mensajePeticionISO, out mensajePeticionISOEnBytes))
            {
                try
                {
                    // Encryption happens before any socket is opened, so a cipher error never
                    // costs a connection.
                    mensajePeticionISOEnBytesConCifrado = cifraCon3DES(mensajePeticionISOEnBytes);
                    cifro = true;
                }
                catch (Exception e)
                {
                    Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                        "error al cifrar el mensaje: " + e.Message, 5);
                }
                if (cifro)
                {
                    if (this.colocaCabeceras(mensajePeticionISOEnBytesConCifrado, elIdCadena, out mensajePeticionISOEnBytesConCifradoYHeader))
                    {
                        // The connection is opened only once the full frame is built.
                        if (this.Conecta())
                        {
                            if (this.enviaMensaje(mensajePeticionISOEnBytesConCifradoYHeader))
                            {
                                if (this.recuperaMensaje(out respuestaEnBytes))
                                {
                                    // The same variable is both input and output. arregloIn keeps
                                    // the 1024-byte receive buffer while the variable is
                                    // reassigned to an array of exactly the payload length.
                                    if (this.quitaCabecera(respuestaEnBytes, out respuestaEnBytes))
                                    {
                                        try
                                        {
                                            respuestaEnBytesDescifrada = descifraCon3DES(respuestaEnBytes);
                                            descifro = true;
                                        }
                                        catch (Exception e)
                                        {
                                            Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                                "error al descifrar el mensaje: " + e.Message, 5);
                                        }
                                        if (descifro)
                                        {
                                            if (this.MensajeByteToString(respuestaEnBytesDescifrada, out respuestaEnString))
                                            {
                                                realizoTransaccion = true; mensajeRespuestaISO = respuestaEnString;
                                            }
                                            else
                                            {
                                                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                                    "error al convertir la respuesta.", 1);
                                            }
                                        }
                                        else
                                        {
                                            Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                                "error al descifrar la respuesta.", 1);
                                        }
                                    }
                                    else
                                    {
                                        Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                            "error al recuperar la cabecera de la respuesta.", 1);
                                    }
                                }
                                else
                                {
                                    Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                        "error al recuperar la respuesta del servidor: " + elHost, 1);
                                }
                            }
                            else
                            {
                                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                                    "error al enviar la petición al servidor: " + elHost, 1);
                            }
                            // Runs whether sending or receiving succeeded, so the socket is closed
                            // on both paths. It is skipped only when Conecta failed, and in that
                            // case Conecta has already closed the client.
                            this.Desconecta();
                        }
                        else
                        {
                            Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": "+
                                "error al establecer comunicación con el servidor: " + elHost, 1);
                        }
                    }
                    else
                    {
                        Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                            "error al crear la trama.", 1);
                    }
                }
                else
                {
                    Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                        "error al cifrar el mensaje.", 1);
                }
            }
            return realizoTransaccion;
        }

        private byte[] cifraCon3DES(byte[] arregloDeBytes)
        {
            // Exceptions from TDES are not caught here; EnviaYRecibeMensaje catches them and logs
            // them.
            return unTDES.EncriptaTDES(arregloDeBytes, laLlaveDeCifrado, elVectorInicial);
        }

        private byte[] descifraCon3DES(byte[] arregloDeBytes)
        {
            return unTDES.DesEncriptaTDES(arregloDeBytes, laLlaveDeCifrado, elVectorInicial);
        }

        /// <summary>
        /// Writes the whole frame to the network stream. The send timeout set in Conecta bounds
        /// this call.
        /// </summary>
        private bool enviaMensaje(Byte[] arregloDeBytes)
        {
            bool sePudoEnviarElMensaje = false;
            try
            {
                elClienteTCP.GetStream().Write(arregloDeBytes, 0, arregloDeBytes.Length);
                sePudoEnviarElMensaje = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al enviar el mensaje al servidor: " + e.Message,5);
            }
            return sePudoEnviarElMensaje;
        }
        /// <summary>
        /// Reads a length-prefixed reply into a 1024-byte buffer. It first reads exactly two bytes,
        /// whose big-endian value is the payload length, then keeps reading until 2 + length bytes
        /// are in. For example, prefix bytes 0x00 0x10 give 16, so reading stops at 18 bytes. The
        /// loop is needed because Read may return fewer bytes than asked for. A payload over 1022
        /// bytes does not fit, so Read throws and the method returns false.
        /// </summary>
        private bool recuperaMensaje(out Byte[] arregloDeBytes)
        {
            bool sePudoRecuperarElMensaje = false;
            arregloDeBytes = new Byte[1024];
            try
            {
                NetworkStream flujo = elClienteTCP.GetStream();
                int leidos = 0, esperados = 2, n;
                while (leidos < esperados)
                {
                    n = flujo.Read(arregloDeBytes, leidos, esperados - leidos);
                    // A zero-byte read means the peer closed the stream. Throwing here ends the
                    // loop instead of spinning forever on an unfinished message.
                    if (n == 0)
                        throw new System.IO.IOException("el servidor cerró la conexión");
                    leidos += n;
                    // The length is taken once, right after the two prefix bytes arrive; the
                    // esperados == 2 test keeps it from being recomputed. A zero length leaves
                    // esperados at 2, and the loop ends with only the prefix read.
                    if (esperados == 2 && leidos == 2)
                        esperados = 2 + arregloDeBytes[0] * 256 + arregloDeBytes[1];
                }
                sePudoRecuperarElMensaje = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al recuperar el mensaje del servidor: " + e.Message, 5);
            }
            return sePudoRecuperarElMensaje;
        }
        /// <summary>
        /// The reply header has only the two length bytes, unlike the three-byte request header.
        /// The payload is copied from offset 2 into an array of exactly that length; prefix 0x01
        /// 0x02 gives 258 bytes. If the input is shorter than the prefix claims, BlockCopy throws
        /// and false is returned without logging.
        /// </summary>
        private bool quitaCabecera(byte[] arregloIn,out byte[] arregloOut)
        {
            Int32 longitudDelMensaje = 0;
            bool sePudoLimpiarElArreglo = false;
            
            longitudDelMensaje = arregloIn[0] * 256 + arregloIn[1];
            
            arregloOut = new Byte[longitudDelMensaje];

            try
            {
                System.Buffer.BlockCopy(arregloIn, 2, arregloOut, 0, longitudDelMensaje);
                sePudoLimpiarElArreglo = true;
            }
            catch (Exception){}
            return sePudoLimpiarElArreglo;
        }

        /// <summary>
        /// Builds the request frame. Bytes 0–1 hold the big-endian payload length plus one,
        /// counting the id byte, byte 2 holds idCadena, and the ciphertext follows. For example, 24
        /// bytes of ciphertext give length 25, so the header is 0x00 0x19 and then the id.
        /// Convert.ToInt16 throws past 32767, and Convert.ToByte throws for an idCadena outside
        /// 0–255; both are caught, logged and returned as false.
        /// </summary>
        private bool colocaCabeceras(byte[] arregloIn, int idCadena, out byte[] arregloOut)
        {
            bool sePudoColocarHeader = false;
            Int16 LongitudMensaje = 0;
            int longitudDelArregloDeEntrada = 0;
            longitudDelArregloDeEntrada = arregloIn.Length;

            arregloOut = new Byte[longitudDelArregloDeEntrada + 3];

            try
            {
                System.Buffer.BlockCopy(arregloIn, 0, arregloOut, 3, longitudDelArregloDeEntrada);
                LongitudMensaje = Convert.ToInt16(longitudDelArregloDeEntrada + 1);
                arregloOut[0] = Convert.ToByte(LongitudMensaje / 256);
                arregloOut[1] = Convert.ToByte(LongitudMensaje % 256);
                arregloOut[2] = Convert.ToByte(idCadena);
                sePudoColocarHeader = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al crear las cabeceras del mensaje: " + e.Message, 5);
            }
            return sePudoColocarHeader;
        }

        #region Conversiones
        /// <summary>
        /// Maps each char to the byte with the same code. Convert.ToByte throws for any char above
        /// 255, so such text fails and is logged, while chars 128–255 keep their code. The array
        /// length comes from the ASCII byte count, and Convert.ToInt16 makes a count above 32767
        /// fail.
        /// </summary>
        private bool MensajeStringToByte(string textMessage, out Byte[] arregloDeBytes)
        {
            bool conversionExitosa = false;
            int i = 0;
            arregloDeBytes = null;
            try
            {
                arregloDeBytes = new Byte[Convert.ToInt16(Encoding.ASCII.GetByteCount(textMessage))];
                for (i = 0; i < textMessage.Length; i++)
                {
                    arregloDeBytes[i] = Convert.ToByte(textMessage[i]);
                }
                conversionExitosa = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al convertir el mensaje de string a Byte[]: " + e.Message, 5);
            }
            return conversionExitosa;
        }
        /// <summary>
        /// Inverse of MensajeStringToByte: each byte becomes the char with the same code, so values
        /// 0–255 round-trip unchanged. A null array throws, which is caught, logged and returned as
        /// false.
        /// </summary>
        private bool MensajeByteToString(byte[] arregloDeBytes, out string cadena)
        {
            int i = 0;
            bool conversionExitosa = false;
            cadena = string.Empty;
            try
            {
                for (i = 0; i < arregloDeBytes.Length; i++)
                {
                    cadena += Convert.ToChar(arregloDeBytes[i]);
                }

                conversionExitosa = true;
            }
            catch (Exception e)
            {
                Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": " +
                    "error al convertir el mensaje de Byte[] a string: " + e.Message, 5);
            }
            return conversionExitosa;
        }
        #endregion
    }
}

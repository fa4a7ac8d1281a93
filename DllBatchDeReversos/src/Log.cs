/*
 * Appends timestamped lines to daily files under a directory set by asignaRutaDelLog; until that
 * path is set, every write is skipped without notice. Each line is the current time run through
 * Formato.paddeaCadena to width 25, then the trimmed message, all passed through
 * CifradoInterno.Cifrar, so the file holds Base64 text. Files are named batch_, the day, and an
 * ending: operacion for general messages, and procesados or no-procesados for ISO messages. Write
 * errors are caught and reported on the console only.
 */
using System;
using System.IO;

namespace DllBatchDeReversos
{
	internal static class Log
	{
		static string rutaDelLog = string.Empty;

		public static void asignaRutaDelLog(string rutaDelLog)
		{Log.rutaDelLog = rutaDelLog;}

		private static string dameNombreDeArchivoDeLog(string terminacion, out bool existe)
		{
            string elArchivo = string.Empty;
            string laRutaCompleta = string.Empty;
			Formato consigueFecha = new Formato();
            existe = false;

            elArchivo = "batch_"
                + consigueFecha.dameDiaActualEnString() + "_"
                + terminacion + ".log";
                
            // Joined with a backslash, so a rutaDelLog that already ends in a separator gives a
            // doubled one.
            laRutaCompleta = Log.rutaDelLog + "\\" + elArchivo;
			
			try
			{
				// existe decides whether to append or create; any exception while checking is
				// treated as absent.
				existe = File.Exists(laRutaCompleta);
			}
			catch(Exception){ existe = false; }
			
			return laRutaCompleta;
		}

		public static void registraISO(string mensajeISO, bool procesado)
		{
			string mensajeAGrabar = string.Empty;
			string laRutaCompleta = string.Empty;
			bool existe = false;
			StreamWriter sw = null;
			Formato consigueHora = null;
			CifradoInterno Encrypt = null;

			if (rutaDelLog.CompareTo(string.Empty) != 0)
				try
				{
					string prefijo = string.Empty;
					if (procesado)
						prefijo = "procesados";
					else
						prefijo = "no-procesados";

					consigueHora = new Formato();
					laRutaCompleta = dameNombreDeArchivoDeLog(prefijo, out existe);
					Encrypt = new CifradoInterno();

					// The message is trimmed before the timestamp is added, so stray spaces never
					// reach the file.
					mensajeISO = mensajeISO.Trim();
					mensajeAGrabar += consigueHora.paddeaCadena(consigueHora.dameHoraActualEnString(), Formato.Direccion.Izquierda, 25, " ");
					mensajeAGrabar += mensajeISO;
					
					mensajeAGrabar = Encrypt.Cifrar(mensajeAGrabar);
					
					if (existe)
						sw = File.AppendText(laRutaCompleta);
					else
						sw = File.CreateText(laRutaCompleta);

					sw.WriteLine(mensajeAGrabar);
				}
				catch
				{
					Console.Out.WriteLine("Error al escribir un nuevo mensaje en el log del <Batch de Reversos>.");
				}
				finally { if (sw != null) sw.Close(); consigueHora = null; sw = null; }
		}

        public static void registraMensaje(string mensaje, int logLevel)
        {
            string mensajeAGrabar = string.Empty;
			string laRutaCompleta = string.Empty;
			bool existe = false;
			StreamWriter sw = null;
			Formato consigueHora = null;

			// Messages at or above ConfigWrapper.log_level are dropped before any file work.
			if (logLevel < ConfigWrapper.log_level)
				if (rutaDelLog.CompareTo(string.Empty) != 0)
					try
					{
						consigueHora = new Formato();
						laRutaCompleta = dameNombreDeArchivoDeLog("operacion", out existe);

						mensajeAGrabar += consigueHora.paddeaCadena(consigueHora.dameHoraActualEnString(), Formato.Direccion.Izquierda, 25, " ");
                        mensajeAGrabar += mensaje.Trim();
						
						if(existe)
							sw = File.AppendText(laRutaCompleta);
						else
							sw = File.CreateText(laRutaCompleta);

						CifradoInterno Encrypt = new CifradoInterno();

						sw.WriteLine(Encrypt.Cifrar(mensajeAGrabar));
					}
					catch (Exception)
                    {
                        Console.Out.WriteLine("Error al escribir un nuevo mensaje en el log del <Batch de Reversos>.");
                    }
					finally { if (sw != null) sw.Close(); consigueHora = null; sw = null; }
        }
		
		/// <summary>
		/// Makes sure the file exists, then opens it with append set to false, which truncates it
		/// to zero length.
		/// </summary>
		public static void borraArchivo(string ruta)
		{
			try
			{
				StreamWriter sw;
				if (File.Exists(ruta))
					sw = File.AppendText(ruta);
				else
					sw = File.CreateText(ruta);
				sw.Close();

				using (StreamWriter escritor = new StreamWriter(ruta, false))
				{
					escritor.Write("");
					escritor.Close();
				}
			}
			catch (Exception)
			{
				Console.Out.WriteLine("Error al escribir un nuevo mensaje en el log del <Batch de Reversos>.");
			}
		}
	}
}

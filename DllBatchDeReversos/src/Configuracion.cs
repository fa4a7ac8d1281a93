/*
 * Keeps settings as an ordered list of name/value Atributo entries that can be edited in memory
 * and saved to or loaded from XML. The root element is configuracion and each entry is an atributo
 * element. Lookups scan the list and use the first entry with a matching name, so duplicate names
 * can be stored but only the first is read. A static ConfiguracionNueva shared by all instances
 * gives a second source, the application's appSettings.
 */
using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.IO;

namespace DllBatchDeReversos
{
    [XmlRoot("configuracion")]
    public class Configuracion
    {
        /// <summary>
        /// Static, so every instance and subclass shares it; it also serves as the lock object in
        /// recuperaParametroDeNuevaConfiguracion.
        /// </summary>
        protected static ConfiguracionNueva laNuevaConfiguracion = new ConfiguracionNueva();

		List<Atributo> listaDeAtributos;

		public Configuracion()
		{
			listaDeAtributos = new List<Atributo>();
		}

		/// <summary>
		/// XmlSerializer goes through this property. The getter returns a copy, so editing the
		/// returned array leaves the list untouched, and the setter replaces the list contents and
		/// ignores null.
		/// </summary>
		[XmlElement("atributo")]
		public Atributo[] Atributos
		{
			get
			{
				Atributo[] atributos = new Atributo[listaDeAtributos.Count];
				listaDeAtributos.CopyTo(atributos);
				return atributos;
			}
			set
			{
				if (value == null)
					return;
				Atributo[] atributos = value;
				listaDeAtributos.Clear();
				foreach (Atributo atributo in atributos)
					agregaAtributo(atributo);
			}
		}

		public bool colocaConfiguracionEnArchivo(string rutaDelArchivo)
		{
			bool resultado = false;
			try
			{
				XmlSerializer serializer = new XmlSerializer(typeof(Configuracion));
				using (TextWriter textWriter = new StreamWriter(rutaDelArchivo))
				{
					serializer.Serialize(textWriter, this);
					textWriter.Close();
				}
				serializer = null;
				resultado = true;
			}
			catch (Exception e) { Console.Out.WriteLine(e.Message); }
			return resultado;
		}

		/// <summary>
		/// On success the list is swapped for the deserialized one. On any failure, including a
		/// missing file, the current list is kept and false is returned without logging.
		/// </summary>
		public bool recuperaConfiguracionEnArchivo(string rutaDelArchivo)
		{
			bool resultado = false;
			try
			{
				XmlSerializer serializer = new XmlSerializer(typeof(Configuracion));
				Configuracion deserializedObject;
				using (TextReader textReader = new StreamReader(rutaDelArchivo))
				{
					deserializedObject = (Configuracion)serializer.Deserialize(textReader);
					textReader.Close();
				}
				listaDeAtributos = deserializedObject.listaDeAtributos;
				serializer = null; deserializedObject = null;
				resultado = true;
			}
			catch { }
			return resultado;
		}

		public void agregaAtributo(Atributo nuevoAtributo)
		{
			listaDeAtributos.Add(nuevoAtributo);
		}
		public void agregaAtributo(string param, string valor)
		{
			listaDeAtributos.Add(new Atributo(param, valor));
		}
		/// <summary>
		/// string.CompareTo is a case-sensitive, culture-aware comparison. An entry with a null
		/// param throws NullReferenceException.
		/// </summary>
		public bool recuperaAtributo(string param, out string valor)
		{
			valor = string.Empty;
			foreach (Atributo atributo in listaDeAtributos)
				if (atributo.param.CompareTo(param) == 0)
				{
					valor = atributo.valor;
					return true;
				}
			return false;
		}
		/// <summary>
		/// Removes only the first match and returns at once; that early return is why changing the
		/// list inside the foreach does not throw.
		/// </summary>
		public bool eliminaAtributo(string param)
		{
			foreach (Atributo atributo in listaDeAtributos)
				if (atributo.param.CompareTo(param) == 0)
				{
					listaDeAtributos.Remove(atributo);
					return true;
				}
			return false;
		}
		/// <summary>
		/// Updates only a name that already exists, and moves the new entry to the end of the list.
		/// A missing name returns false without adding anything.
		/// </summary>
		public bool actualizaAtributo(string param, string valor)
		{
			if (eliminaAtributo(param))
			{
				agregaAtributo(new Atributo(param, valor));
				return true;
			}
			return false;
		}
		public void muestraAtributos()
		{
			Console.Out.WriteLine("-----------------------------------------------------------------");
			foreach (Atributo atributo in listaDeAtributos)
				Console.Out.WriteLine("  " + atributo.param + " : " + atributo.valor);
		}

        /// <summary>
        /// True only when the read raised no error and the value is non-empty. Any other outcome is
        /// logged at level 5 together with the error text.
        /// </summary>
        public bool recuperaParametroDeNuevaConfiguracion(string parametro, out string valor){
        	bool resultado = false;
            string error = string.Empty;
            valor = string.Empty;
            lock (laNuevaConfiguracion          ) {
            	error = laNuevaConfiguracion.LeeParametroDeConfiguracion(parametro, out valor);
        	}
            if (error.CompareTo(string.Empty) == 0 && valor.CompareTo(string.Empty) != 0)
            	resultado = true;
        	else
        		Log.registraMensaje(System.Reflection.MethodBase.GetCurrentMethod().Name + ": error al recuperar el parámetro: '" + parametro + "' de la configuración: " + error, 5);
            return resultado;
        }
    }
}

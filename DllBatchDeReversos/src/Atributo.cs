/*
 * Holds one name/value pair, which XmlSerializer reads and writes as the param and valor
 * attributes of an atributo element.
 */
using System.Xml.Serialization;

namespace DllBatchDeReversos
{
    public class Atributo
    {
		[XmlAttribute("param")]
		public string param;

		[XmlAttribute("valor")]
		public string valor;

		public Atributo() {}

		public Atributo(string param, string valor)
		{
			this.param = param;
			this.valor = valor;
		}
	}
}

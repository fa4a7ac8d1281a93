using System;

namespace DllBatchDeReversos
{
    // Fechas y rellenos de texto para los registros del log.
    internal class Formato
    {
        public enum Direccion { Izquierda, Derecha };

        public string dameDiaActualEnString()
        {
            return DateTime.Now.ToString("yyyyMMdd");
        }

        public string dameHoraActualEnString()
        {
            return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff");
        }

        public string paddeaCadena(string cadena, Direccion direccion, int longitud, string relleno)
        {
            char caracter = relleno.Length > 0 ? relleno[0] : ' ';
            if (direccion == Direccion.Izquierda)
                return cadena.PadLeft(longitud, caracter);
            return cadena.PadRight(longitud, caracter);
        }
    }
}

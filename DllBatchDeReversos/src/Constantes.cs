/*
 * Declares a field-description struct, an enum of parameter kinds, and two path constants shared
 * within the assembly.
 */
using System;

namespace DllBatchDeReversos
{
    public struct ConfiguracionST
    {
        public bool LongitudFija;
        public Int32 longitud;
        public string Descripcion;
    }

    public enum tiposDeParametros { enteroPositivo, cadenaDeTexto, direccionIP };

    internal static class Constantes
    {
        public const string GLOBAL_RUTA_ARCHIVO_REVERSOS = "";
        public const string GLOBAL_RUTA_APP = "";
    }
}

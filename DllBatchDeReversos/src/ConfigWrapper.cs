/*
 * Names the nine settings the batch needs and checks that all of them are present. The source is
 * either an XML file loaded through the base class or the application's appSettings. Each check
 * stops at the first missing key and returns false. The values read are discarded; only whether
 * each key can be found matters.
 */
namespace DllBatchDeReversos
{
    class ConfigWrapper : Configuracion
    {
	    public const string dir_ip = "dir_ip";
	    public const string puerto = "puerto";
	    public const string timeout = "timeout";
	    public const string limite_intentos_reverso = "limite_intentos_reverso";
	    public const string ruta_archivo_batch = "ruta_archivo_batch";
	    public const string ruta_archivo_log = "ruta_archivo_log";
	    public const string vector_encripcion = "vector_encripcion";
	    public const string llave_encripcion = "llave_encripcion";
	    public const string id_cadena = "id_cadena";
	    /// <summary>
	    /// Threshold used by Log.registraMensaje: only messages whose level is below it are
	    /// written, so with 6 that means levels 0 through 5.
	    /// </summary>
	    public const int log_level = 6;

        public ConfigWrapper() : base() {}

        /// <summary>
        /// Loads the file into this instance, replacing its attribute list. A missing or malformed
        /// file returns false before any key is checked. A key whose value is empty still counts as
        /// present, because recuperaAtributo matches on the name only.
        /// </summary>
        public bool validaConfiguracionInicial(string rutaDelArchivo)
        {
            if (recuperaConfiguracionEnArchivo(rutaDelArchivo))
            {
                string valor = string.Empty;
                if (recuperaAtributo(ConfigWrapper.dir_ip, out valor))
                    if (recuperaAtributo(ConfigWrapper.puerto, out valor))
                        if (recuperaAtributo(ConfigWrapper.timeout, out valor))
                            if (recuperaAtributo(ConfigWrapper.limite_intentos_reverso, out valor))
                                if (recuperaAtributo(ConfigWrapper.ruta_archivo_batch, out valor))
                                    if (recuperaAtributo(ConfigWrapper.ruta_archivo_log, out valor))
                                        if (recuperaAtributo(ConfigWrapper.vector_encripcion, out valor))
                                            if (recuperaAtributo(ConfigWrapper.llave_encripcion, out valor))
                                                if (recuperaAtributo(ConfigWrapper.id_cadena, out valor))
                                                    return true;
            }
            return false;
        }

        /// <summary>
        /// Unlike the file variant, a key with an empty value counts as missing here, because
        /// recuperaParametroDeNuevaConfiguracion requires a non-empty value. Each miss is logged at
        /// level 5.
        /// </summary>
        public bool validaConfiguracionInicialNueva()
        {
            string valor = string.Empty;
            if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.dir_ip, out valor))
                if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.puerto, out valor))
                    if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.timeout, out valor))
                        if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.limite_intentos_reverso, out valor))
                            if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.ruta_archivo_batch, out valor))
                                if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.ruta_archivo_log, out valor))
                                    if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.vector_encripcion, out valor))
                                        if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.llave_encripcion, out valor))
                                            if (recuperaParametroDeNuevaConfiguracion(ConfigWrapper.id_cadena, out valor))
                                                return true;
            return false;
        }
    }
}

/*
 * Reads one string value from the application's appSettings and returns the exception message as
 * an error string instead of throwing. A missing key makes AppSettingsReader throw, so the result
 * is an error with valor left empty.
 */
using System;
using System.Configuration;

namespace DllBatchDeReversos
{
  public class ConfiguracionNueva
  {       
	public string LeeParametroDeConfiguracion (string parametro, out string valor)
    {
        string error = string.Empty;
        AppSettingsReader reader = null;
        valor = string.Empty;
        try
		{
			reader = new AppSettingsReader();
			valor = (string)reader.GetValue(parametro, typeof(string));
        }
		catch (Exception e){ error = e.Message; }
		reader = null;
        return error;
    }
  }
}

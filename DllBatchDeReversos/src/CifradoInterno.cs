/*
 * Reversibly scrambles text by XOR-ing every character with one fixed key and wrapping the result
 * in Base64 over UTF-8. Cifrar applies the XOR and then Base64, and Descifrar undoes Base64 and
 * then the XOR, so each one reverses the other.
 */
using System;
using System.Text;

namespace DllBatchDeReversos
{
    class CifradoInterno
    {
        static int key = 129;

		/// <summary>
		/// XOR with the same key is its own inverse, so one method serves both directions. Each
		/// char keeps its 16-bit width: 'A' (65) XOR 129 gives 192, and 192 XOR 129 gives 65 again.
		/// </summary>
		static internal string EncryptDecrypt(string textToEncrypt)
		{ 
			StringBuilder inSb = new StringBuilder(textToEncrypt);
			StringBuilder outSb = new StringBuilder(textToEncrypt.Length);
			for (int i = 0; i < textToEncrypt.Length; i++)
			{
				char c = inSb[i];
				c = (char)(c ^ key);
				outSb.Append(c);
			}
			return outSb.ToString();
		}

        internal string Base64Decode(string data)
        {
			try
			{
		        System.Text.UTF8Encoding encoder = new System.Text.UTF8Encoding();
		        System.Text.Decoder decoder = encoder.GetDecoder();
		
		        byte[] todecode_byte = Convert.FromBase64String(data);
		        int charCount = decoder.GetCharCount(todecode_byte, 0, todecode_byte.Length);
		        char[] decoded_char = new char[charCount];
		        decoder.GetChars(todecode_byte, 0, todecode_byte.Length, decoded_char, 0);
		        return new String(decoded_char);
			}
			catch
			{
				// Any decoding failure, such as input that is not valid Base64, surfaces as this
				// generic exception, and the original message is not carried over.
				throw new Exception("Error desconvertiendo");
			}
		}
        internal string Base64Encode(string data)
        {
			try
			{
		        byte[] encData_byte = new byte[data.Length];
		        encData_byte = System.Text.Encoding.UTF8.GetBytes(data);
		        return Convert.ToBase64String(encData_byte);
			}
			catch
			{
				// A null input also ends here, because GetBytes throws and the catch replaces that
				// exception.
				throw new Exception("Error convirtiendo");
			}
		}

        internal string Descifrar(string contenido){
            return CifradoInterno.EncryptDecrypt(Base64Decode(contenido));
        }
        internal string Cifrar(string contenido)
        {
            return Base64Encode(CifradoInterno.EncryptDecrypt(contenido));
        }
    }
}

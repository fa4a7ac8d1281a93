using System;
using System.IO;
using System.Security.Cryptography;

namespace DllBatchDeReversos
{
    // Cifrado Triple DES (CBC, relleno PKCS7) de las tramas que se intercambian con el switch.
    // La llave (16 o 24 bytes) y el vector inicial (8 bytes) llegan de la configuración en hexadecimal.
    internal class TDES
    {
        public byte[] EncriptaTDES(byte[] arregloDeBytes, string llaveHex, string vectorHex)
        {
            return transforma(arregloDeBytes, llaveHex, vectorHex, true);
        }

        public byte[] DesEncriptaTDES(byte[] arregloDeBytes, string llaveHex, string vectorHex)
        {
            return transforma(arregloDeBytes, llaveHex, vectorHex, false);
        }

        private byte[] transforma(byte[] arregloDeBytes, string llaveHex, string vectorHex, bool cifrar)
        {
            using (TripleDESCryptoServiceProvider proveedor = new TripleDESCryptoServiceProvider())
            {
                proveedor.Mode = CipherMode.CBC;
                proveedor.Padding = PaddingMode.PKCS7;
                proveedor.Key = hexABytes(llaveHex);
                proveedor.IV = hexABytes(vectorHex);
                using (ICryptoTransform transformacion = cifrar ? proveedor.CreateEncryptor() : proveedor.CreateDecryptor())
                    return transformacion.TransformFinalBlock(arregloDeBytes, 0, arregloDeBytes.Length);
            }
        }

        private static byte[] hexABytes(string cadenaHex)
        {
            cadenaHex = cadenaHex.Trim();
            if (cadenaHex.Length % 2 != 0)
                throw new ArgumentException("la cadena hexadecimal tiene una longitud impar");
            byte[] arregloDeBytes = new byte[cadenaHex.Length / 2];
            for (int i = 0; i < arregloDeBytes.Length; i++)
                arregloDeBytes[i] = Convert.ToByte(cadenaHex.Substring(i * 2, 2), 16);
            return arregloDeBytes;
        }
    }
}

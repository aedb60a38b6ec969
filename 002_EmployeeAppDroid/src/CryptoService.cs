/*
 * Encrypts and decrypts strings with AES and carries the ciphertext as Base64 text. Both methods
 * derive the key and IV the same way from the same passphrase and salt, so Decrypt reverses
 * Encrypt only while that derivation stays identical in both. Text becomes UTF-16 bytes on the way
 * in and is read back as UTF-16 on the way out.
 */
using System;
using System.Linq;
using System.Text;
using EmployeeApp.Helpers.DependencyService;
using Java.Lang;
using Java.Util;
using Javax.Crypto;
using Javax.Crypto.Spec;


namespace EmployeeApp.Droid
{
    public class CryptoService : ICryptoService
    {
        public string Encrypt(string value)
        {
            // Null or empty input is returned unchanged without touching AES.
            if (string.IsNullOrEmpty(value)) return value;

            // Takes in string encodes to Bytes 
            string key = "ENCRYPTION_KEY_PLACEHOLDER";
            // Unicode here is UTF-16, two bytes per character. "ab" becomes 4 bytes, AES pads that
            // to one 16-byte block, and the Base64 result is 24 characters.
            byte[] src = System.Text.Encoding.Unicode.GetBytes(value);

            using (System.Security.Cryptography.Aes aesAlg = System.Security.Cryptography.Aes.Create())
            {
                System.Security.Cryptography.Rfc2898DeriveBytes key_iv_pair = new System.Security.Cryptography.Rfc2898DeriveBytes(key, new byte[] { 0x00, 0x01, 0x02, 0x03, 0x04, 0x05, 0x06, 0x07 });

                // Key and IV come from one derived byte stream: the first 32 bytes, then the next
                // 16. Decrypt must take them in the same order and sizes, or it gets a different
                // key and IV.
                aesAlg.Key = key_iv_pair.GetBytes(32);
                aesAlg.IV = key_iv_pair.GetBytes(16);

                using (System.IO.MemoryStream msEncrypt = new System.IO.MemoryStream())
                {
                    using (System.Security.Cryptography.CryptoStream csEncrypt = new System.Security.Cryptography.CryptoStream(msEncrypt, aesAlg.CreateEncryptor(), System.
                        Security.Cryptography.CryptoStreamMode.Write))
                    {
                        csEncrypt.Write(src, 0, src.Length);
                        // Closing the CryptoStream writes the final padded block, and reading the
                        // MemoryStream before this would miss it. ToArray still works after the
                        // MemoryStream has been closed.
                        csEncrypt.Close();
                    }
                    value = Convert.ToBase64String(msEncrypt.ToArray());
                }
            }

            return value;
        }

        public string Decrypt(string cipherText)
        {
            // Null or empty input comes back unchanged, as in Encrypt.
            if (string.IsNullOrEmpty(cipherText)) return cipherText;
            string key = "ENCRYPTION_KEY_PLACEHOLDER";
            // Base64 can contain '+'. Text in which those characters became spaces is restored
            // here so that FromBase64String accepts it.
            cipherText = cipherText.Replace(" ", "+");

            try
            {
                byte[] src = System.Convert.FromBase64String(cipherText);
                using (System.Security.Cryptography.Aes aesAlg = System.Security.Cryptography.Aes.Create())
                {
                    System.Security.Cryptography.Rfc2898DeriveBytes key_iv_pair = new System.Security.Cryptography.Rfc2898DeriveBytes(key, new byte[] { 0x00, 0x01, 0x02, 0x03, 0x04, 0x05, 0x06, 0x07 });

                    aesAlg.Key = key_iv_pair.GetBytes(32);
                    aesAlg.IV = key_iv_pair.GetBytes(16);

                    using (System.IO.MemoryStream msDecrypt = new System.IO.MemoryStream())
                    {
                        using (System.Security.Cryptography.CryptoStream csDecrypt = new System.Security.Cryptography.CryptoStream(msDecrypt, aesAlg.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write))
                        {
                            csDecrypt.Write(src, 0, src.Length);
                            // Close flushes the last block and strips the padding before the bytes
                            // are read back as UTF-16.
                            csDecrypt.Close();
                        }
                        cipherText = System.Text.Encoding.Unicode.GetString(msDecrypt.ToArray());
                    }
                }
            }
            catch (System.Exception ex)
            {
            }


            // If decoding or decryption throws, the empty catch leaves cipherText as it was. The
            // caller then receives the input, with spaces already replaced, instead of plaintext.
            return cipherText;
        }
    }
}

using System;
using System.Text;
using System.Security.Cryptography;
namespace IdentityAndRoles
{
    /// <summary>
    /// This class wraps Windows DPAPI. The salt string is used as extra entropy, so Decrypt must be
    /// given the same string that Encrypt was given.
    /// </summary>
    public class MyDPAPI
    {

        // Encrypt a data blob using Salt and scope
        // returns the encrypted base64-encoded data
        // Use only to encrypt data blobs. Use public key encryption for streams or data files 
        public static string Encrypt(string data, string salt, DataProtectionScope scope)
        {
            byte[] edata;
            // With LocalMachine scope, any user on the same machine can decrypt the data, but it
            // cannot be decrypted on another machine.
            edata = ProtectedData.Protect(
                Encoding.UTF8.GetBytes(data),
                Encoding.UTF8.GetBytes(salt),
                scope);
            return Convert.ToBase64String(edata); 
        }

        // Decrypt base64-encoded encrypted data using Salt and scope
        // returns the decrypted data
        // Use only to decrypt data blobs. Use public key encryption for streams or data files 
        public static string Decrypt(string edata, string salt, DataProtectionScope scope)
        {
            byte[] data;
            // Unprotect throws CryptographicException if the entropy, the scope or the machine
            // does not match the one used to encrypt.
            data = ProtectedData.Unprotect(
                Convert.FromBase64String(edata),
                Encoding.UTF8.GetBytes(salt),
                scope);
            return Encoding.UTF8.GetString(data);
        }

    }
}

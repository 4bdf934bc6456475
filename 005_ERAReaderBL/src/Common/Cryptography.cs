/*
 * Encrypts and decrypts strings as extension methods, using Rijndael with its default 128-bit
 * block in CBC mode. Both methods derive the same 256-bit key from a fixed passphrase and salt
 * through PasswordDeriveBytes with SHA1 and two iterations, and both use the same fixed 16-byte
 * initialization vector. So Decrypt only recovers text produced by Encrypt under identical
 * settings. Ciphertext travels as Base64.
 */
using System;
using System.Security.Cryptography;

namespace ERAReader.BL.Common
{
    public static class Cryptography
    {
        public static string Encrypt(this string plainText)
        {
            string passPhrase = "PASSPHRASE_PLACEHOLDER";           // can be any string            
            string saltValue = "SALT_PLACEHOLDER";             // can be any string            
            string hashAlgorithm = "SHA1";              // can be "MD5"            
            int passwordIterations = 2;                 // can be any number            
            string initVector = "@1B2c3D4e5F6g7H8";     // must be 16 bytes           
            int keySize = 256;                          // can be 192 or 128            

            byte[] initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector);
            byte[] saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue);
            byte[] plainTextBytes = System.Text.Encoding.UTF8.GetBytes(plainText);
            // GetBytes(32) yields the 256-bit key. Decrypt must use the same passphrase, salt,
            // hash, iteration count and key size, or its output will not match the original text.
            PasswordDeriveBytes password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
            byte[] keyBytes = password.GetBytes(keySize / 8);
            RijndaelManaged symmetricKey = new RijndaelManaged();
            symmetricKey.Mode = CipherMode.CBC;
            ICryptoTransform encryptor = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes);
            System.IO.MemoryStream memoryStream = new System.IO.MemoryStream();
            CryptoStream cryptoStream = new CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write);
            cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length);
            // FlushFinalBlock writes the last padded block; without it the output would lack its
            // final block and could not be decrypted.
            cryptoStream.FlushFinalBlock();
            byte[] cipherTextBytes = memoryStream.ToArray();
            memoryStream.Close();
            cryptoStream.Close();
            string cipherText = Convert.ToBase64String(cipherTextBytes);
            return cipherText;
        }

        public static string Decrypt(this string cipherText)
        {
            string passPhrase = "PASSPHRASE_PLACEHOLDER";          // can be any string
            string saltValue = "SALT_PLACEHOLDER";        // can be any string
            string hashAlgorithm = "SHA1";             // can be "MD5"
            int passwordIterations = 2;                  // can be any number
            string initVector = "@1B2c3D4e5F6g7H8"; // must be 16 bytes
            int keySize = 256;                          // must be 256

            byte[] initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector);
            byte[] saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue);
            // Input that is not valid Base64 throws FormatException before any decryption starts.
            byte[] cipherTextBytes = Convert.FromBase64String(cipherText);
            PasswordDeriveBytes password = new PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations);
            byte[] keyBytes = password.GetBytes(keySize / 8);
            RijndaelManaged symmetricKey = new RijndaelManaged();
            symmetricKey.Mode = CipherMode.CBC;
            ICryptoTransform decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes);
            System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(cipherTextBytes);
            CryptoStream cryptoStream = new CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read);
            // Padding makes the plaintext shorter than the ciphertext, so a buffer one byte longer
            // than the ciphertext is big enough. decryptedByteCount trims the unused tail before
            // UTF-8 decoding.
            byte[] plainTextBytes = new byte[cipherTextBytes.Length + 1];

            int decryptedByteCount = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length);
            memoryStream.Close();
            cryptoStream.Close();
            string plainText = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount);

            return plainText;
        }
    }
}

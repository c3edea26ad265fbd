/*
 * Derives an AES key and IV from a password once, in the constructor, then uses them to encrypt or
 * decrypt strings, files and memory streams. Each public method passes a direction flag to one of
 * three private workers. Each worker builds a fresh encryptor or decryptor from the shared
 * provider and disposes it afterwards. Strings travel as Base64 text, files are streamed in
 * chunks, and memory streams are copied whole into a new stream.
 */
using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;

namespace KalendarWpf
{
    internal class clsEncryption
    {
        private string sPassword;
        private byte[] key;
        private byte[] iv;
        /// <summary>
        /// Shared by every call. Transforms are always built from it with the derived key and IV,
        /// never with its own generated key.
        /// </summary>
        private AesCryptoServiceProvider aesCSP;
        /// <summary>
        /// Holds the result of the most recent memory-stream call; each call replaces it with a new
        /// stream.
        /// </summary>
        private MemoryStream memStream;
        public clsEncryption(string Password)
        {
            key = null;
            iv = null;
            aesCSP = new AesCryptoServiceProvider();
            sPassword = Password;
            int keySize = 0;
            int size = 1024;
            // Counts down from 1024 to the largest size the provider accepts. AES accepts 128, 192
            // and 256 bits, so keySize ends as 256.
            do
            {
                if (!this.aesCSP.ValidKeySize(size))
                {
                    size = checked(size + -1);
                }
                else
                {
                    keySize = size;
                    break;
                }
            }
            while (size >= 1);
            byte[] salt = new byte[] { 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14 };
            Rfc2898DeriveBytes rfc2898DeriveByte = new Rfc2898DeriveBytes(this.sPassword, salt, 1000);
            // Key and block sizes in bits are whole bytes.
            this.key = rfc2898DeriveByte.GetBytes(keySize / 8);
            // Read after the key from the same derivation. With a 256-bit key and a 128-bit block,
            // the key takes the first 32 derived bytes and the IV the next 16, so swapping these
            // two calls would change both.
            this.iv = rfc2898DeriveByte.GetBytes(this.aesCSP.BlockSize / 8);
        }
        public string EncryptString(string in_string)
        {
            return this.EncryptString_Aes(true, in_string);
        }
        public string DecryptString(string in_string)
        {
            return this.EncryptString_Aes(false, in_string);
        }
        public void EncryptFile(string in_file, string out_file)
        {
            this.CryptFile(true, in_file, out_file);
        }
        public void DecryptFile(string in_file, string out_file)
        {
            this.CryptFile(false, in_file, out_file);
        }
        public MemoryStream EncryptStream(MemoryStream in_stream)
        {
            return this.CryptStream(true, in_stream);
        }
        public MemoryStream DecryptStream(MemoryStream in_stream)
        {
            return this.CryptStream(false, in_stream);
        }
        private string EncryptString_Aes(bool bEncrypt, string sText)
        {
            // Any exception here is swallowed and gives an empty string, for example input that
            // isn't Base64 or that fails to decrypt. Callers can't tell such a failure from an
            // empty plaintext.
            if (!bEncrypt)
            {
                ICryptoTransform cryptoTransform = this.aesCSP.CreateDecryptor(this.key, this.iv);
                try
                {
                    using (MemoryStream memoryStream = new MemoryStream(Convert.FromBase64String(sText)))
                    {
                        using (CryptoStream cryptoStream = new CryptoStream(memoryStream, cryptoTransform, CryptoStreamMode.Read))
                        {
                            using (StreamReader streamReader = new StreamReader(cryptoStream))
                            {
                                return streamReader.ReadToEnd();
                            }
                        }
                    }
                }
                catch
                {
                }
                finally
                {
                    cryptoTransform.Dispose();
                }
                return "";
            }
            ICryptoTransform encryptor = this.aesCSP.CreateEncryptor(this.key, this.iv);
            MemoryStream encrypted = new MemoryStream();
            // The StreamWriter must be disposed before ToArray. Closing it flushes the text, and
            // the CryptoStream then writes its final padded block. For example, a five-character
            // ASCII string gives 5 bytes, padded to one 16-byte block, which encodes as 24 Base64
            // characters.
            using (CryptoStream encryptStream = new CryptoStream(encrypted, encryptor, CryptoStreamMode.Write))
            {
                using (StreamWriter streamWriter = new StreamWriter(encryptStream))
                {
                    streamWriter.Write(sText);
                }
            }
            encryptor.Dispose();
            return Convert.ToBase64String(encrypted.ToArray());
        }
        private void CryptFile(bool bEncrypt, string in_file, string out_file)
        {
            try
            {
                using (FileStream input = new FileStream(in_file, FileMode.Open, FileAccess.Read))
                {
                    using (FileStream output = new FileStream(out_file, FileMode.Create, FileAccess.Write))
                    {
                        this.CryptStream(bEncrypt, input, output);
                    }
                }
            }
            catch
            {
                // A failed decrypt leaves no truncated output behind.
                File.Delete(out_file);
                throw;
            }
        }
        /// <summary>
        /// Pushes data through a write-mode CryptoStream onto out_stream. Disposing the
        /// CryptoStream at the end flushes the final block and also closes out_stream.
        /// </summary>
        private void CryptStream(bool bEncrypt, Stream in_stream, Stream out_stream)
        {
            ICryptoTransform cryptoTransform;
            if (bEncrypt)
            {
                cryptoTransform = this.aesCSP.CreateEncryptor(this.key, this.iv);
            }
            else
            {
                cryptoTransform = this.aesCSP.CreateDecryptor(this.key, this.iv);
            }
            try
            {
                using (CryptoStream cryptoStream = new CryptoStream(out_stream, cryptoTransform, CryptoStreamMode.Write))
                {
                    byte[] buffer = new byte[1025];
                    while (true)
                    {
                        // Reads at most 1024 bytes at a time; a count of zero means the input is
                        // exhausted.
                        int count = in_stream.Read(buffer, 0, 1024);
                        if (count == 0)
                        {
                            break;
                        }
                        cryptoStream.Write(buffer, 0, count);
                    }
                }
            }
            finally
            {
                cryptoTransform.Dispose();
            }
        }
        /// <summary>
        /// Unlike the file path, this reads through a read-mode CryptoStream over in_stream, so
        /// disposing it also closes the caller's stream.
        /// </summary>
        private MemoryStream CryptStream(bool bEncrypt, MemoryStream in_stream)
        {
            ICryptoTransform cryptoTransform;
            if (bEncrypt)
            {
                cryptoTransform = this.aesCSP.CreateEncryptor(this.key, this.iv);
            }
            else
            {
                cryptoTransform = this.aesCSP.CreateDecryptor(this.key, this.iv);
            }
            try
            {
                using (CryptoStream cryptoStream = new CryptoStream(in_stream, cryptoTransform, CryptoStreamMode.Read))
                {
                    // The bytes are copied as they are: cipher text is no UTF-8 text.
                    this.memStream = new MemoryStream();
                    cryptoStream.CopyTo(this.memStream);
                    // Rewound so the caller can read the result from the start.
                    this.memStream.Position = 0;
                }
            }
            finally
            {
                cryptoTransform.Dispose();
            }
            return this.memStream;
        }
    }
}

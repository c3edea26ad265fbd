using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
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
        private AesCryptoServiceProvider aesCSP;
        private MemoryStream memStream;
        public clsEncryption(string Password)
        {
            key = null;
            iv = null;
            aesCSP = new AesCryptoServiceProvider();
            sPassword = Password;
            int num = 0;
            int blockSize;
            byte[] salt;
            Rfc2898DeriveBytes rfc2898DeriveByte;
            int num1 = 1024;
            do
            {
                if (!this.aesCSP.ValidKeySize(num1))
                {
                    num1 = checked(num1 + -1);
                }
                else
                {
                    num = num1;
                    break;
                }
            }
            while (num1 >= 1);
            blockSize = this.aesCSP.BlockSize;
            salt = new byte[] { 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14 };
            rfc2898DeriveByte = new Rfc2898DeriveBytes(this.sPassword, salt, 1000);
            this.key = rfc2898DeriveByte.GetBytes(checked((int)Math.Round((double)num / 8)));
            this.iv = rfc2898DeriveByte.GetBytes(checked((int)Math.Round((double)blockSize / 8)));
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
            string str;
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
                                str = streamReader.ReadToEnd();
                                return str;
                            }
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    cryptoTransform.Dispose();
                }
                str = "";
                return str;
            }
            ICryptoTransform cryptoTransform1 = this.aesCSP.CreateEncryptor(this.key, this.iv);
            MemoryStream memoryStream1 = new MemoryStream();
            using (CryptoStream cryptoStream1 = new CryptoStream(memoryStream1, cryptoTransform1, CryptoStreamMode.Write))
            {
                using (StreamWriter streamWriter = new StreamWriter(cryptoStream1))
                {
                    streamWriter.Write(sText);
                }
            }
            cryptoTransform1.Dispose();
            str = Convert.ToBase64String(memoryStream1.ToArray());
            return str;
        }
        private void CryptFile(bool bEncrypt, string in_file, string out_file)
        {
            try
            {
                using (FileStream fileStream = new FileStream(in_file, FileMode.Open, FileAccess.Read))
                {
                    using (FileStream fileStream1 = new FileStream(out_file, FileMode.Create, FileAccess.Write))
                    {
                        this.CryptStream(bEncrypt, fileStream, fileStream1);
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
                    byte[] numArray = new byte[1025];
                    while (true)
                    {
                        int num = in_stream.Read(numArray, 0, 1024);
                        int num1 = num;
                        if (num == 0)
                        {
                            break;
                        }
                        cryptoStream.Write(numArray, 0, num1);
                    }
                }
            }
            finally
            {
                cryptoTransform.Dispose();
            }
            return;
        }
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

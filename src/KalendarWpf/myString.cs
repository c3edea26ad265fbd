/*
 * Provides static text helpers for the WPF app: opening web or mail links, converting bytes to
 * strings, reading embedded text resources, shortening and zero-padding text, and password-based
 * string encryption. Encrypt and Decrypt share one static TripleDES provider and one MD5 hasher,
 * and each call sets the key from the password's MD5 and the ECB mode before creating its
 * transform, so text decrypts only with the password that encrypted it. ResourceToString builds
 * its result through FromBytes, and StartHyperlink filters links through IsHyperlink.
 */
using System;
using System.IO;
using System.Reflection;
using System.Security.Cryptography;
using System.Text;
using System.Windows;
using global::Microsoft.VisualBasic;
using global::Microsoft.VisualBasic.CompilerServices;

namespace KalendarWpf
{
	internal class myString
	{
		// For bytes encrypting
		private static TripleDESCryptoServiceProvider DES = new TripleDESCryptoServiceProvider();

		private static MD5CryptoServiceProvider MD5 = new MD5CryptoServiceProvider();


		/// <summary>
		/// Text that IsHyperlink rejects is ignored silently; when the system cannot open an
		/// accepted link, a modal error dialog owned by Wnd is shown instead of throwing.
		/// </summary>
		public static void StartHyperlink(Window Wnd, string Link)
		{
			if (IsHyperlink(Link))
			{
				try
				{
					System.Diagnostics.Process.Start(Link);
				}
				catch
				{
					wpfDialog errDialog = new wpfDialog(Wnd, "Není nastaven výchozí webový nebo emailový klient v systému.", "Spuštění odkazu", "chyba", "Zavřít", "", false, false, "", 30, false);
					errDialog.ShowDialog();
				}
			}
		}

		public static bool IsHyperlink(string Link)
		{
			if (Link == null)
			{
				Link = "";
			}
			bool IsHyperlink;
			if (Link.ToLower().StartsWith("www.") | Link.ToLower().StartsWith("http://") | Link.ToLower().StartsWith("https://") | Link.ToLower().StartsWith("mailto:"))
			{
				IsHyperlink = true;
			}
			else
			{
				IsHyperlink = false;
			}
			return IsHyperlink;
		}

		// Převede text na bytes
		public static byte[] ToBytes(string Text)
		{
			ASCIIEncoding Encoder = new ASCIIEncoding();
			return Encoder.GetBytes(Text);
		}

		// Převede bytes na text
		public static string FromBytes(byte[] arrBytes)
		{
			string Bytes = "";
			// Each byte becomes one character through Chr, walking the array from its lower to its
			// upper bound.
			for (int i = Information.LBound(arrBytes, 1); i <= Information.UBound(arrBytes, 1); i = checked(i+1))
			{
				Bytes += Conversions.ToString(Strings.Chr(arrBytes[i]));
			}
			return Bytes;
		}

		// Načte textový resource do stringu
		public static string ResourceToString(string Resource)
		{
			// The manifest name is built as "ZarukyWpf." + Resource + ".txt"; if no resource has
			// that name the stream is null and the reader below fails.
			Stream ResourceStream = Assembly.GetExecutingAssembly().GetManifestResourceStream("ZarukyWpf." + Resource + ".txt");

			// Resource se načte do pole bytes
			BinaryReader BinaryResource = new BinaryReader(ResourceStream);
			byte[] Bytes = BinaryResource.ReadBytes(checked((int)ResourceStream.Length));
			BinaryResource.Close();
			ResourceStream.Close();

			// Vrátí se jako string
			return FromBytes(Bytes);
		}

		// Vrátí 1. slovo
		public static string FirstWord(string Text)
		{
			string FirstWord;
			// Only a space counts as a separator, so "a\tb" is returned whole.
			int Length = Text.IndexOf(" ");
			if (Length == -1)
			{
				FirstWord = Text;
			}
			else
			{
				FirstWord = Text.Substring(0, Length);
			}
			return FirstWord;
		}

		// Vrátí zleva počet znaků,
		// Když to není celé, tak slovo seřízne
		public static string Left(string Text, int Length)
		{
			string Left;
			if (Text == null)
			{
				Left = "";
			}
			else if (Text.Length <= Length)
			{
				Left = Text;
			}
			else
			{
				// Length must be at least 1, otherwise Substring gets a negative count and throws.
				Text = Text.Substring(0, checked(Length-1));
				// Seřízne slovo -- Najde se poslední místo
				int Pos = checked(Strings.Left(Text, Length-1).LastIndexOf(" ")+1);
				if (Pos < 2)
				{
					Left = Text;
				}
				else
				{
					Left = Strings.Left(Text, Pos);
				}
			}
			return Left;
		}

		// Převede Integer na string, PočetNul určuje kolik nul se přidá
		public static string FromNumber(int Cislo, int PocetNul)
		{
			// Zeros fill up to PocetNul digits: 7 with 3 gives "007", and 1234 with 3 stays "1234"
			// because Math.Max stops a negative pad.
			return "".PadLeft(Math.Max(0, checked(PocetNul-Cislo.ToString().Length)), '0') + Cislo.ToString();
		}

		// Vrátí MD5 hash textu
		private static byte[] MD5Hash(string value)
		{
			// The 16-byte digest serves directly as a two-key TripleDES key; the password is
			// encoded as ASCII.
			return MD5.ComputeHash(Encoding.ASCII.GetBytes(value));
		}

		public static string Encrypt(string Text, string Password)
		{
			// The plaintext goes in as UTF-8, the provider's default PKCS7 padding fills the last
			// block, and the cipher bytes come back as Base64.
			DES.Key = MD5Hash(Password);
			DES.Mode = CipherMode.ECB;
			var btText = new UTF8Encoding().GetBytes(Text);
			return Convert.ToBase64String(DES.CreateEncryptor().TransformFinalBlock(btText, 0, btText.Length));
		}

		public static string Decrypt(string Text, string Password)
		{
			// Empty input, or input that equals Application.myGlobal.NR after trimming, returns ""
			// without decrypting.
			if (Operators.CompareString(Text, "", false) == 0 | Operators.CompareString(Strings.Trim(Text), Application.myGlobal.NR, false) == 0)
			{
				return "";
			}
			DES.Key = MD5Hash(Password);
			DES.Mode = CipherMode.ECB;
			string Decrypt;
			try
			{
				var btText = Convert.FromBase64String(Text);
				Decrypt = new UTF8Encoding().GetString(DES.CreateDecryptor().TransformFinalBlock(btText, 0, btText.Length));
			}
			catch
			{
				Decrypt = "";
			}
			return Decrypt;
		}
	}
}

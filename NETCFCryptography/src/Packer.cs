using System;
using System.Text;
using System.IO;
using System.Security.Cryptography;

namespace NETCF.Cryptography
{
	/// <summary>
	/// "Packs" strings such as passwords into an encrypted, CRC-checked Base64 string for storage,
	/// and unpacks them again.
	/// </summary>
	public class Packer
	{
		//=========================================================================================
		// Support methods for creating Base64 puff containers
		//=========================================================================================

		private Packer(string key)
		{
			// The key is lower-cased, so keys that differ only in case pack and unpack alike.
			this.Key = key.ToLower();
		}

		string key;

		protected string Key
		{
			get { return key; }
			set { key = value; }
		}

		public string Pack(string data)
		{
			// The checksum is added before encrypting, so Unpack can detect a wrong key or damaged
			// input.
			data = CRC.AppendCRC(data);
			byte[] dataArray = ASCIIEncoding.UTF8.GetBytes(data);

			using (MemoryStream stream = new MemoryStream())
			{
				try
				{
					using (CryptoStream cstream = new CryptoStream(stream, CryptoHelper.CreateEncryptor(this.Key), CryptoStreamMode.Write))
					{
						cstream.Write(dataArray, 0, dataArray.Length);
						cstream.FlushFinalBlock();
					}
				}
				catch
				{
					// for some reason when you put something in the stream that 
					// it can't encrypt and VS finds the exception this hangs.  The throw doesn't.
					throw;
				}

				dataArray = stream.ToArray();
			}

			return Convert.ToBase64String(dataArray);
		}

		public static string Pack(string key, string data)
		{
			Packer p = new Packer(key);
			return p.Pack(data);
		}

		public bool Unpack(ref string data)
		{
			byte[] packedBytes;
			byte[] result;

			try
			{
				// Invalid Base64 returns false and leaves data unchanged.
				packedBytes = Convert.FromBase64String(data);
			}
			catch
			{
				return false;
			}

			using (MemoryStream stream = new MemoryStream())
			{
				try
				{
					using (CryptoStream cstream = new CryptoStream(stream, CryptoHelper.CreateDecryptor(this.Key), CryptoStreamMode.Write))
					{
						cstream.Write(packedBytes, 0, packedBytes.Length);
						cstream.FlushFinalBlock();
					}
				}
				catch { return false; }

				result = stream.ToArray();
			}

			// From here data holds the decrypted text, even when the checksum test below fails and
			// false is returned.
			data = ASCIIEncoding.UTF8.GetString(result, 0, result.Length);

			try
			{
				// An exception from the checksum code counts as failure.
				if (CRC.TestAppendedCRC(data))
				{
					data = CRC.Data(data);
					return true;
				}
			}
			catch { }

			return false;
		}

		public static bool Unpack(string key, ref string data)
		{
			Packer p = new Packer(key);
			return p.Unpack(ref data);
		}
	}
}

using System;
using System.Security.Cryptography;
using System.Text;

namespace NETCF.Cryptography
{
	/// <summary>
	/// The cipher behind Packer: Triple DES whose key and IV are derived from the packer's key alone,
	/// so the same key always packs and unpacks alike.
	/// </summary>
	public static class CryptoHelper
	{
		static TripleDES Create(string key)
		{
			byte[] k = Encoding.UTF8.GetBytes(key);
			byte[] material = new byte[36];
			using (SHA1 sha = SHA1.Create()) Array.Copy(sha.ComputeHash(k), 0, material, 0, 20);
			using (MD5 md5 = MD5.Create()) Array.Copy(md5.ComputeHash(k), 0, material, 20, 16);
			TripleDES des = TripleDES.Create();
			byte[] desKey = new byte[24], iv = new byte[8];
			Array.Copy(material, 0, desKey, 0, 24);
			Array.Copy(material, 24, iv, 0, 8);
			des.Key = desKey;
			des.IV = iv;
			des.Mode = CipherMode.CBC;
			des.Padding = PaddingMode.PKCS7;
			return des;
		}

		public static ICryptoTransform CreateEncryptor(string key)
		{
			using (TripleDES des = Create(key)) return des.CreateEncryptor();
		}

		public static ICryptoTransform CreateDecryptor(string key)
		{
			using (TripleDES des = Create(key)) return des.CreateDecryptor();
		}
	}
}

using System;
using System.Text;

namespace NETCF.Cryptography
{
	/// <summary>
	/// A CRC-32 checksum appended to text as eight hex digits, so that damage or a wrong key shows
	/// when the text is read back.
	/// </summary>
	public static class CRC
	{
		const int Digits = 8;
		static readonly uint[] table = MakeTable();

		static uint[] MakeTable()
		{
			uint[] t = new uint[256];
			for (uint n = 0; n < 256; n++)
			{
				uint c = n;
				for (int k = 0; k < 8; k++)
					c = (c & 1) != 0 ? 0xEDB88320u ^ (c >> 1) : c >> 1;
				t[n] = c;
			}
			return t;
		}

		static string Checksum(string data)
		{
			uint crc = 0xFFFFFFFFu;
			foreach (byte b in Encoding.UTF8.GetBytes(data))
				crc = table[(crc ^ b) & 0xFF] ^ (crc >> 8);
			return (crc ^ 0xFFFFFFFFu).ToString("X8");
		}

		/// <summary>The text followed by its checksum.</summary>
		public static string AppendCRC(string data)
		{
			return data + Checksum(data);
		}

		/// <summary>True when the text ends with the checksum of what stands before it.</summary>
		public static bool TestAppendedCRC(string data)
		{
			if (data == null || data.Length < Digits) return false;
			return string.Equals(Checksum(Data(data)), data.Substring(data.Length - Digits), StringComparison.OrdinalIgnoreCase);
		}

		/// <summary>The text without its appended checksum.</summary>
		public static string Data(string data)
		{
			return data.Substring(0, data.Length - Digits);
		}
	}
}

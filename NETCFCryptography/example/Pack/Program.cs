using System;
using NETCF.Cryptography;

/// <summary>
/// Packs the text given on the command line with a key, prints it, unpacks it with the same key and
/// with a wrong one, and prints what each gives. Usage: Pack.exe KEY TEXT
/// </summary>
static class Program
{
	static int Main(string[] args)
	{
		if (args.Length < 2)
		{
			Console.WriteLine("Usage: Pack.exe KEY TEXT");
			return 1;
		}
		string key = args[0], text = string.Join(" ", args, 1, args.Length - 1);
		string packed = Packer.Pack(key, text);
		Console.WriteLine("packed:    " + packed);

		string data = packed;
		bool ok = Packer.Unpack(key, ref data);
		Console.WriteLine("unpacked:  " + ok + " \"" + data + "\"");

		data = packed;
		ok = Packer.Unpack(key + "x", ref data);
		Console.WriteLine("wrong key: " + ok + " \"" + data + "\"");
		return 0;
	}
}

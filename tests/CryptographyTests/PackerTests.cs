/*
 * Checks that Packer round-trips text, and that Unpack returns false for a different key, one
 * altered character or non-base64 input.
 */
using NETCF.Cryptography;
using Xunit;

public class PackerTests
{
	[Fact]
	public void PackThenUnpackGivesTheTextBack()
	{
		string packed = Packer.Pack("Secret Key", "pass word é");
		Assert.NotEqual("pass word é", packed);
		string data = packed;
		// The key differs only in letter case, and the test still expects success.
		Assert.True(Packer.Unpack("secret key", ref data));
		Assert.Equal("pass word é", data);
	}

	[Fact]
	public void WrongKeyAndDamagedInputAreRefused()
	{
		string packed = Packer.Pack("key one", "some text");
		string data = packed;
		Assert.False(Packer.Unpack("key two", ref data));

		char[] chars = packed.ToCharArray();
		// Always changes index 2: an 'A' becomes 'B', anything else becomes 'A'.
		chars[2] = chars[2] == 'A' ? 'B' : 'A';
		data = new string(chars);
		Assert.False(Packer.Unpack("key one", ref data));

		data = "not base64 !";
		Assert.False(Packer.Unpack("key one", ref data));
		Assert.Equal("not base64 !", data);
	}
}

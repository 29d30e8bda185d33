using MDaccess;
using Xunit;

[Collection("NetMD deck")]
public class FreedbSumTests
{
	[Fact]
	public void DiscIdOfNoTracksHoldsTheTwoSecondLeadInAndTheCount()
	{
		var md = new TMD();
		md.freedb_ResetTrackSum();
		Assert.Equal(2, md.freedb_GetTrackSum());
		Assert.Equal(0x00000203u, md.cddb_discid(3));
	}
}

using MDaccess;
using Xunit;

// The tests share one deck (TMD.Instance) and its disc file: they run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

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

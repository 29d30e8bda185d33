/*
 * Drives the shared NetMD deck (TMD.Instance) against a disc kept as a text file that NETMD_DISC
 * names. Each test first inserts a disc through Insert. The tests then check titles in single- and
 * double-byte form, playback timing, track moves and deletes, WAV import and check-in, write
 * protection, eject and power-off, and the freedb sums. Every test uses the one instance, so each
 * test gets its own temp folder, and Dispose closes the deck before deleting that folder.
 */
using System;
using System.IO;
using System.Text;
using System.Threading;
using MDaccess;
using Xunit;

public class DeckTests : IDisposable
{
	static readonly Encoding ansi = Encoding.GetEncoding(1252), sjis = Encoding.GetEncoding(932);
	/// <summary>
	/// A fresh folder for each test instance keeps the disc file that one test edits away from
	/// every other test.
	/// </summary>
	readonly string dir = Path.Combine(Path.GetTempPath(), "decktests-" + Guid.NewGuid().ToString("N"));
	readonly TMD md = TMD.Instance;

	public DeckTests() { Directory.CreateDirectory(dir); }

	public void Dispose()
	{
		md.closeNetMD();
		Directory.Delete(dir, true);
	}

	// The GUI's conventions: getJis hands over Shift-JIS bytes as 1252 characters, ConvertFromJisToUni reads them back.
	static string Jis(string s) => ansi.GetString(sjis.GetBytes(s));
	static string Uni(string s) => sjis.GetString(ansi.GetBytes(s));

	/// <summary>
	/// Without text, the example disc is copied over any earlier copy, so edits from a previous
	/// test never carry over. With text, that text is the whole disc. initNetMD must return 0. The
	/// path is returned for tests that change the file afterwards.
	/// </summary>
	string Insert(string disc = null)
	{
		string file = Path.Combine(dir, "disc.txt");
		if (disc == null) File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "example-disc.txt"), file, true);
		else File.WriteAllText(file, disc);
		Environment.SetEnvironmentVariable("NETMD_DISC", file);
		Assert.Equal(0, md.initNetMD());
		return file;
	}

	[Fact]
	public void TitlesRoundTripInBothModesAndStayOnTheDisc()
	{
		Insert();
		md.setTrackName(1, "Test Title 123");
		// Plain setTrackName stores single-byte text, which reads back unchanged through Uni.
		Assert.Equal("Test Title 123", Uni(md.getTrackName(1)));
		// getJisSingleByte hands half-width katakana as their 1252 bytes; a full-width space is narrowed.
		md.setTrackName(1, ansi.GetString(new byte[] { 0xC0, 0xC5, 0xB6 }) + "\u3000" + ansi.GetString(new byte[] { 0xC0, 0xDB, 0xB3 }));
		Assert.Equal("ﾀﾅｶ ﾀﾛｳ", Uni(md.getTrackName(1)));
		md.setTrackNameDB(1, Jis("Test Title 123"));
		// The double-byte setter widens ASCII: letters, digits and spaces come back in their
		// full-width forms.
		Assert.Equal("Ｔｅｓｔ　Ｔｉｔｌｅ　１２３", Uni(md.getTrackNameDB(1)));
		md.setTrackNameDB(2, Jis("ﾀﾅｶ ﾀﾛｳ　。　ﾀﾞﾝｽ勾"));
		// Half-width katakana are widened too, and a voiced mark joins its letter, so ﾀﾞ becomes
		// ダ. The kanji and the characters that are already full-width pass through.
		Assert.Equal("タナカ　タロウ　。　ダンス勾", Uni(md.getTrackNameDB(2)));
		md.setDiscNameDB(Jis("ディスク"));
		md.setDiscName("Disc");

		// Reloading from the file shows that both name sets were written to the disc, not only
		// held in memory.
		md.initNetMD();
		// With DoubleByte set, the AutoUni getters give the double-byte name. Where a track has
		// none, as track 3 shows, they fall back to its single-byte name.
		md.DoubleByte = true;
		Assert.Equal("ディスク", md.getDiscNameAutoUni());
		Assert.Equal("タナカ　タロウ　。　ダンス勾", md.getTrackNameAutoUni(2));
		Assert.Equal("Evening Rain", md.getTrackNameAutoUni(3));
		md.DoubleByte = false;
		Assert.Equal("Disc", md.getDiscNameAutoUni());
		// A failed write leaves the disc as it was: track 3 keeps its old name.
		Assert.Throws<IOException>(() => md.setTrackName(3, new string('x', 1800)));
		Assert.Equal("Evening Rain", Uni(md.getTrackName(3)));
	}

	[Fact]
	public void PlayingMovesWithTimeOnToTheNextTrackAndStopsAtTheEnd()
	{
		// Two SP tracks of 300 and 5000 ms. After 450 ms, play has run through track 1 and about
		// 150 ms into track 2; the range allows for timer slack.
		Insert("disc\t1000000\t-\t\t\ntrack\tSP\t300\t-\ta\t\ntrack\tSP\t5000\t-\tb\t\n");
		md.play();
		Thread.Sleep(450);
		Assert.Equal(2, md.getCurrentTrack());
		Assert.InRange(md.getCurrentTrackPosition(), 100, 4000);
		md.pause();
		int held = md.getCurrentTrackPosition();
		Thread.Sleep(100);
		Assert.Equal(held, md.getCurrentTrackPosition());
		// Fast-forward crosses the remaining ~4850 ms of track 2 within 600 ms. At the end the
		// deck stops (state 0) and is back on track 1.
		md.ff();
		Thread.Sleep(600);
		Assert.Equal(1, md.getCurrentTrack());
		Assert.Equal(0, md.getState());

		md.go(2);
		md.ff();
		Thread.Sleep(30);
		md.pause();
		// 30 ms of fast-forward must move at least 250 ms into the track.
		Assert.InRange(md.getCurrentTrackPosition(), 250, 4999);
		md.prev(1, 1);
		Assert.Equal(1, md.getCurrentTrack());
		md.next(1);
		md.stop();
		// next followed by stop keeps track 2 and resets the position to 0.
		Assert.Equal(2, md.getCurrentTrack());
		Assert.Equal(0, md.getCurrentTrackPosition());
	}

	[Fact]
	public void EditsRenumberTheTracksAndFreeTheirRoom()
	{
		Insert();
		long free = md.getBytesAvail();
		// A move inserts rather than swaps. Taking track 2 to slot 5 shifts tracks 3–5 up one, so
		// Evening Rain (3) becomes 2 and ﾀﾅｶ ﾀﾛｳ (5) becomes 4.
		md.moveTrackFromAtoB(2, 5);
		Assert.Equal("Evening Rain", Uni(md.getTrackName(2)));
		Assert.Equal("ﾀﾅｶ ﾀﾛｳ", Uni(md.getTrackName(4)));
		md.moveTrackFromAtoB(6, 1);
		// A target past the last track (7 of 6) puts the track last.
		md.moveTrackFromAtoB(5, 7);
		Assert.Equal("Checked Out Song,Morning Walk,Evening Rain,Short Tune,Voice Memo,ﾀﾅｶ ﾀﾛｳ", Names());
		md.deleteTrack(2);
		// Deleting Morning Walk, 12000 ms at 292000 bit/s, frees 12000 × 292000 / 8000 = 438000
		// bytes. The long keeps the 3.5 billion product from overflowing int.
		Assert.Equal(free + 12000L * 292000 / 8000, md.getBytesAvail());
		// Reloading proves that the moves and the delete reached the file.
		md.initNetMD();
		Assert.Equal("Checked Out Song,Evening Rain,Short Tune,Voice Memo,ﾀﾅｶ ﾀﾛｳ", Names());
		// Format leaves no tracks, the whole capacity free and an empty disc name.
		md.format();
		Assert.Equal(0, md.getTrackCount());
		Assert.Equal(md.getMediaCapacity(), md.getBytesAvail());
		Assert.Equal("", md.getDiscNameAutoUni());
	}

	/// <summary>
	/// Gives the single-byte titles of all tracks in disc order, joined with commas so one
	/// assertion compares them all.
	/// </summary>
	string Names()
	{
		var n = new string[md.getTrackCount()];
		for (int i = 0; i < n.Length; i++) n[i] = Uni(md.getTrackName(i + 1));
		return string.Join(",", n);
	}

	[Fact]
	public void ImportedSoundChecksOutAndOnlyCheckedOutTracksCheckIn()
	{
		Insert();
		string wav = Path.Combine(dir, "Song.wav");
		// Writes a minimal PCM WAV: 16-bit stereo at 44100 Hz (176400 bytes/s, block 4), with
		// 352800 zero bytes of sound, exactly 2 seconds. 36 plus the data size is the RIFF size.
		using (var w = new BinaryWriter(File.Create(wav)))
		{
			w.Write(Encoding.ASCII.GetBytes("RIFF")); w.Write(36 + 352800); w.Write(Encoding.ASCII.GetBytes("WAVEfmt "));
			w.Write(16); w.Write((short)1); w.Write((short)2); w.Write(44100); w.Write(176400); w.Write((short)4); w.Write((short)16);
			w.Write(Encoding.ASCII.GetBytes("data")); w.Write(352800); w.Write(new byte[352800]);
		}
		// Codec 13 transfers at 292000 bit/s with protection 1, and codec 16 at 132000 bit/s. Both
		// land after the six example tracks, as tracks 7 and 8, named after the file.
		string omg = md.import(wav);
		md.transferOMGs(new[] { omg }, 13);
		md.transferOMGs(new[] { omg }, 16);
		Assert.Equal(8, md.getTrackCount());
		Assert.Equal("Song", Uni(md.getTrackName(7)));
		Assert.Equal(2000, md.getTrackLength(7));
		Assert.Equal(new[] { 13, 292000, 1 }, new[] { md.getTrackCodec(7), md.getTrackBitRate(7), md.getTrackProtection(7) });
		Assert.Equal(new[] { 16, 132000 }, new[] { md.getTrackCodec(8), md.getTrackBitRate(8) });
		// 2000 ms at 132000 bit/s is 2000 × 132000 / 8000 = 33000 bytes.
		Assert.Equal(2000 * 132000 / 8000, md.getTrackSize(8));

		// Only checked-out tracks check in. Track 1 of the example disc is not checked out; the
		// new track 8 and the example's track 6 are. Each check-in removes its track, so the count
		// goes from 8 to 6.
		Assert.False(md.checkIn(1));
		Assert.True(md.checkIn(8));
		Assert.True(md.checkIn(6));
		Assert.Equal(6, md.getTrackCount());
		// transferOMGs takes only what import produced; the raw WAV is refused.
		Assert.Throws<InvalidDataException>(() => md.transferOMGs(new[] { wav }, 13));
	}

	[Fact]
	public void WriteProtectedDiscRefusesEveryChange()
	{
		// The W in the disc line's third field marks the disc write-protected.
		Insert("disc\t1000000\tW\tOld\t\ntrack\tSP\t1000\tPC\tOne\t\n");
		Assert.True(md.isWriteProtected());
		Assert.Throws<UnauthorizedAccessException>(() => md.setDiscName("New"));
		Assert.Throws<UnauthorizedAccessException>(() => md.setTrackNameDB(1, "New"));
		Assert.Throws<UnauthorizedAccessException>(() => md.deleteTrack(1));
		Assert.Throws<UnauthorizedAccessException>(() => md.checkIn(1));
		Assert.Throws<UnauthorizedAccessException>(() => md.format());
		// Each refusal comes before any change, so the name and the track count stay.
		Assert.Equal("Old", md.getDiscNameAutoUni());
		Assert.Equal(1, md.getTrackCount());
	}

	[Fact]
	public void NoDeckNoDiscEjectAndPowerOff()
	{
		// No NETMD_DISC means no deck, and a missing file means no disc; initNetMD throws for
		// both.
		Environment.SetEnvironmentVariable("NETMD_DISC", null);
		Assert.ThrowsAny<Exception>(() => md.initNetMD());
		Environment.SetEnvironmentVariable("NETMD_DISC", Path.Combine(dir, "none.txt"));
		Assert.ThrowsAny<Exception>(() => md.initNetMD());

		string file = Insert();
		md.eject();
		Assert.True(md.ejected(1));
		Assert.ThrowsAny<Exception>(() => md.getCurrentTrack());
		Assert.ThrowsAny<Exception>(() => md.initNetMD());
		// After eject, initNetMD keeps failing until the disc file's write time changes. Moving
		// that time 5 s ahead counts as inserting the disc again.
		File.SetLastWriteTimeUtc(file, DateTime.UtcNow.AddSeconds(5));
		md.initNetMD();
		Assert.Equal(6, md.getTrackCount());

		md.poweroff();
		Assert.ThrowsAny<Exception>(() => md.getCurrentTrack());
		// After power-off, initNetMD brings the deck back on track 1.
		md.initNetMD();
		Assert.Equal(1, md.getCurrentTrack());
	}

	[Fact]
	public void FreedbSumsTakeTheTrackLengths()
	{
		Insert();
		md.freedb_ResetTrackSum();
		for (int t = 1; t <= 6; t++) md.freedb_addTrackSum(t);
		// Running totals 14, 22, 37, 43, 53, 71 s: digit sums 5+4+10+7+8+8 = 42.
		Assert.Equal(71, md.freedb_GetTrackSum());
		// The ID packs the digit sum 42 into the top byte, the 71 from freedb_GetTrackSum into the
		// middle 16 bits and the count 6 into the low byte: 0x2A004706.
		Assert.Equal((uint)((42 << 16 | 71) << 8 | 6), md.cddb_discid(6));
	}
}

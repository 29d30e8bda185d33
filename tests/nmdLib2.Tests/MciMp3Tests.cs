/*
 * Runs recordTracksAsWav and createmp3 of the shared NetMD deck on a three-track disc of 1500,
 * 1000 and 1000 ms, then checks their output. The checks cover the WAV header and its sound
 * length, the progress and error events, and the MP3 frame header, which the external lame decoder
 * must also accept. The fixture registers itself as both message listeners of singleton, so every
 * MDevent the library reports lands in events under a lock.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using ClassLibraryMDevents.myTools;
using MDaccess;
using Xunit;

[Collection("NetMD deck")]
public class MciMp3Tests : IDisposable, MainFormMessageInterface
{
	const string Format16Stereo = "bitspersample 16 channels 2 samplespersec 44100 bytespersec 176400 alignment 4";
	readonly string dir = Path.Combine(Path.GetTempPath(), "mcimp3-" + Guid.NewGuid().ToString("N"));
	readonly List<MDevent> events = new List<MDevent>();
	readonly TMD md = TMD.Instance;

	public MciMp3Tests()
	{
		Directory.CreateDirectory(dir);
		string disc = Path.Combine(dir, "disc.txt");
		File.WriteAllText(disc, "disc\t175200000\t-\tShort\t\ntrack\tSP\t1500\t-\tOne\t\ntrack\tSP\t1000\t-\tTwo\t\ntrack\tSP\t1000\t-\tThree\t\n");
		Environment.SetEnvironmentVariable("NETMD_DISC", disc);
		md.initNetMD();
		singleton.messageListener1 = this;
		singleton.messageListener2 = this;
	}

	public void Dispose()
	{
		md.closeNetMD();
		Directory.Delete(dir, true);
	}

	public void ShowMDprogress(object sender, MDevent e) { lock (events) events.Add(e); }
	public void setT1(object sender, MDevent e) { }
	public void recDone() { }

	/// <summary>
	/// Returns recordTracksAsWav's code: 0 on success, otherwise an MCI error number, as the error
	/// test shows. The WAV goes to &lt;dir&gt;/&lt;name&gt;.wav.
	/// </summary>
	int Record(string name, string settings, uint first, uint last) =>
		md.recordTracksAsWav("lame_enc.dll", Path.Combine(dir, name), settings, false, first, last, false, 128, 320, 1, 44100, 44100, 0, false, true, 4, false, 0, false, 0);

	/// <summary>
	/// Reads stderr to its end before waiting, so a full pipe cannot block the tool. A non-zero
	/// exit fails the test.
	/// </summary>
	static void Lame(string args)
	{
		var info = new ProcessStartInfo("lame", args) { UseShellExecute = false, RedirectStandardError = true };
		using (var p = Process.Start(info))
		{
			p.StandardError.ReadToEnd();
			p.WaitForExit();
			Assert.Equal(0, p.ExitCode);
		}
	}

	[Fact]
	public void RecordingThroughMciWritesAWavOfTheTracksLength()
	{
		int length = md.getTrackLength(2) + md.getTrackLength(3);
		Assert.Equal(0, Record("t2-3", Format16Stereo, 2, 3));
		byte[] wav = File.ReadAllBytes(Path.Combine(dir, "t2-3.wav"));
		Assert.Equal("RIFF", System.Text.Encoding.ASCII.GetString(wav, 0, 4));
		// The RIFF size is the file length minus 8. Channels, rate and bits sit at the standard
		// PCM header offsets 22, 24 and 34, and the data size at 40.
		Assert.Equal(wav.Length - 8, BitConverter.ToInt32(wav, 4));
		Assert.Equal(2, BitConverter.ToInt16(wav, 22));
		Assert.Equal(44100, BitConverter.ToInt32(wav, 24));
		Assert.Equal(16, BitConverter.ToInt16(wav, 34));
		// 176400 bytes/s is 176.4 bytes per ms, so the 2000 ms of tracks 2 and 3 should give about
		// 352800 data bytes.
		int ms = (int)Math.Round(BitConverter.ToInt32(wav, 40) / 176.4);
		// The recorder times the run in whole milliseconds (GetTickCount).
		Assert.InRange(ms, length - 1, length + 400);
		// Each recorded track reports its length in d2 and its number in i1. Distinct drops
		// repeated reports of the same event before the lengths are summed.
		Assert.Equal(length, events.Distinct().Where(e => e.mdStatus == "recordwavprogress1").Sum(e => e.d2));
		Assert.All(events.Where(e => e.mdStatus == "recordwavprogress1"), e => Assert.InRange(e.i1, 2, 3));
	}

	[Fact]
	public void AnMciErrorReturnsItsNumberAndShowsItsText()
	{
		// An unknown setting makes MCI fail. The error number comes back, an event carries it with
		// its message text, and no WAV is left behind.
		int err = Record("bad", "bitspersample 16 loudness 11", 1, 1);
		Assert.NotEqual(0, err);
		Assert.Contains(events, e => e.i1 == err && e.mdStatus.Length > 20);
		Assert.False(File.Exists(Path.Combine(dir, "bad.wav")));
	}

	string Encode(bool vbr, int stereomode, int reSampleRate)
	{
		// Records track 1 to enc.wav, then createmp3 encodes it to enc.mp3. lame decoding it
		// proves the file is readable, and an ENCPROGRESS of 100 marks a finished encode.
		Assert.Equal(0, Record("enc", "bitspersample 16 channels 2 samplespersec 44100", 1, 1));
		string name = Path.Combine(dir, "enc");
		Assert.Equal(0, md.createmp3("lame_enc.dll", name, vbr, 96, 256, stereomode, 44100, reSampleRate, 0, false, true, 2, false, 0));
		Lame("--decode \"" + name + ".mp3\" \"" + name + ".dec.wav\"");
		Assert.InRange(new FileInfo(name + ".dec.wav").Length, 1L, long.MaxValue);
		Assert.Contains(events, e => e.mdStatus == "ENCPROGRESS" && e.d1 == 100.0);
		return name + ".mp3";
	}

	[Fact]
	public void CbrEncodingKeepsTheChosenBitRateModeAndRate()
	{
		byte[] mp3 = File.ReadAllBytes(Encode(false, 3, 22050));
		// In the frame header, 0xF2 is MPEG-2 Layer III, the version 22050 Hz needs. Bitrate index
		// 10 is 96 kbit/s there, the chosen minimum; rate index 0 is 22050 Hz; channel mode 3 is
		// mono, as stereomode 3 asked. LAME names its CBR tag Info.
		Assert.Equal(0xFF, mp3[0]);
		Assert.Equal(0xF2, mp3[1] & 0xFE);
		Assert.Equal(0x0A, mp3[2] >> 4);
		Assert.Equal(0, (mp3[2] >> 2) & 3);
		Assert.Equal(3, mp3[3] >> 6);
		Assert.Contains("Info", System.Text.Encoding.ASCII.GetString(mp3, 0, 64));
	}

	[Fact]
	public void VbrEncodingWritesAVbrHeader()
	{
		byte[] mp3 = File.ReadAllBytes(Encode(true, 1, 44100));
		// 0xFA is MPEG-1 Layer III, channel mode 1 is joint stereo (stereomode 1), and LAME names
		// the VBR tag Xing.
		Assert.Equal(0xFA, mp3[1] & 0xFE);
		Assert.Equal(1, mp3[3] >> 6);
		Assert.Contains("Xing", System.Text.Encoding.ASCII.GetString(mp3, 0, 64));
	}
}

/*
 * Records a run of deck tracks to a WAV file through MCI command strings. The tracks' summed
 * length sets both the dialog totals and how long recording lasts. Each MCI step runs only while
 * the previous one returned 0, so the first failure skips the rest and its code is turned into
 * text and shown. The alias nmdrec is closed on every path past the start dialog, and an
 * uncancelled, error-free run may go on to MP3 encoding.
 */
using System;
using System.Threading;

namespace MDaccess
{
	public partial class TMD
	{
		/// <summary>
		/// fixed hands mciSendStringW the string's null-terminated UTF-16 text; no reply text is
		/// requested, so only the MCI error code comes back, 0 on success.
		/// </summary>
		private unsafe static uint mciSend(string command)
		{
			fixed (char* text = command)
			{
				return Module.mciSendStringW((ushort*)text, null, 0u, null);
			}
		}

		/// <summary>
		/// Records tracks starttrack..endtrack into fileName + ".wav" through a new MCI wave
		/// device set up with the settings text, for as long as the tracks last. A cancel stops
		/// the deck and the device without saving.
		/// </summary>
		unsafe int recordMCI(string lamePath, string fileName, string regRecString, bool saveAsMP3, uint starttrack, uint endtrack, bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regPsyModel, bool regEmphasis, bool regOriginal, int regVBRquality, bool regNoResorvoir, int regQual, bool useDirectXrecording, int dx9soundcard)
		{
			int songLength = 0;
			for (uint track = starttrack; track <= endtrack; track++)
			{
				songLength += getTrackLength((int)track);
			}
			if (showStatus("recordwavstart", (int)starttrack, (int)endtrack, 0.0, songLength, fileName, null) != 0)
			{
				return 0;
			}
			bool cancel = false;
			uint err = mciSend("open new type waveaudio alias nmdrec");
			if (err == 0)
			{
				err = mciSend("set nmdrec " + regRecString);
			}
			if (err == 0)
			{
				stop();
				go((int)starttrack);
				// The device records before the deck plays, so the first track's opening is kept.
				err = mciSend("record nmdrec");
			}
			if (err == 0)
			{
				play();
				int started = getCurrentTimeTick();
				int reported = 0;
				while (!cancel && reported < songLength)
				{
					// The last sleep shrinks to what remains: with 1000 ms in all and 900
					// reported, it sleeps 100.
					Thread.Sleep(Math.Min(250, songLength - reported));
					int done = Math.Min(songLength, getCurrentTimeTick() - started);
					cancel = showStatus("recordwavprogress1", recordingTrack(starttrack, endtrack), (int)endtrack, 100.0 * done / songLength, done - reported, fileName, null) != 0;
					reported = done;
				}
				stop();
				err = mciSend("stop nmdrec");
				showStatus("recordwavprogress2", (int)starttrack, (int)endtrack, 100.0 * reported / songLength, 0.0, fileName, null);
				if (err == 0 && !cancel)
				{
					err = mciSend("save nmdrec \"" + fileName + ".wav\"");
				}
			}
			if (err != 0)
			{
				ushort* text = stackalloc ushort[256];
				Module.mciGetErrorStringW(err, text, 256u);
				showStatus(new string((char*)text), (int)err, 0, 0.0, 0.0, fileName, null);
			}
			mciSend("close nmdrec");
			if (err == 0 && !cancel && saveAsMP3)
			{
				return createmp3(lamePath, fileName, vbr, bitrate, maxbit, stereomode, regSampleRate, regReSampleRate, regPsyModel, regEmphasis, regOriginal, regVBRquality, regNoResorvoir, regQual);
			}
			return (int)err;
		}
	}
}

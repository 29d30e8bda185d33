using System;
using System.Threading;

namespace MDaccess
{
	public partial class TMD
	{
		/// <summary>
		/// Records tracks starttrack..endtrack into fileName + ".wav" through the sound-card recorder
		/// that listens to the DX9_ statuses. The recorder starts first and the deck plays after a
		/// lead-in; the recorder later cuts the file to the end tick and the tracks' length.
		/// </summary>
		int recordDX9(string lamePath, string fileName, string regRecString, bool saveAsMP3, uint starttrack, uint endtrack, bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regPsyModel, bool regEmphasis, bool regOriginal, int regVBRquality, bool regNoResorvoir, int regQual, bool useDirectXrecording, int dx9soundcard)
		{
			int songLength = 0;
			for (uint t = starttrack; t <= endtrack; t++)
				songLength += getTrackLength((int)t);
			Module.knownCD_songLength = songLength;
			Module.knownCD_waitTime = -1;
			// The first status is one the main window handles, so the progress window has its
			// settings dialog before the DX9_ statuses reach it.
			if (showStatus("recordwavstart", (int)starttrack, (int)endtrack, 0.0, songLength, fileName, null) != 0)
				return 0;
			showStatus("DX9_setDevice", dx9soundcard, 0, 0.0, 0.0, null, null);
			showStatus("DX9_createRiff", 0, 0, 0.0, 0.0, fileName, null);
			stop();
			go((int)starttrack);
			// The recorder stores its start tick through storeT2startTime when it really starts.
			Module.t2startTime = 0;
			showStatus("DX9_startRecord", 0, 0, 0.0, 0.0, null, null);
			int asked = getCurrentTimeTick();
			while (Volatile.Read(ref Module.t2startTime) == 0 && getCurrentTimeTick() - asked < 5000)
				Thread.Sleep(10);
			if (Volatile.Read(ref Module.t2startTime) == 0)
			{
				showStatus("DX9_stopRecord", 0, 0, 0.0, 0.0, null, null);
				showStatus("recordwavprogress2", (int)starttrack, (int)endtrack, 0.0, 0.0, fileName, null);
				return 1;
			}
			// The capture reaches the file in whole notification blocks, so a lead-in longer than
			// one block keeps the start of the first track in the file.
			Thread.Sleep(500);
			play();
			int started = getCurrentTimeTick();
			Module.knownCD_waitTime = started + songLength;
			showStatus("CLEAR", 0, 0, 0.0, 0.0, null, null);
			int reported = 0;
			bool cancel = false;
			int now;
			while (!cancel && (now = getCurrentTimeTick()) < Module.knownCD_waitTime)
			{
				Thread.Sleep(Math.Min(250, Module.knownCD_waitTime - now));
				int done = Math.Min(songLength, getCurrentTimeTick() - started);
				cancel = showStatus("recordwavprogress1", recordingTrack(starttrack, endtrack), (int)endtrack, 100.0 * done / songLength, done - reported, fileName, null) != 0;
				reported = done;
			}
			stop();
			showStatus("DX9_stopRecord", 0, 0, 0.0, 0.0, null, null);
			// Handled by the main window after the stop above, so on return the file is complete.
			showStatus("recordwavprogress2", (int)starttrack, (int)endtrack, cancel ? 100.0 * reported / songLength : 100.0, cancel ? 0 : songLength - reported, fileName, null);
			return 0;
		}
	}
}

using System;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;

namespace MDaccess
{
	public partial class TMD
	{
		/// <summary>
		/// Encodes fileName + ".wav" into fileName + ".mp3" with Debian's lame (the encoder DLL
		/// that lamePath names has no Linux build). stereomode is the encoder's mode number
		/// (stereo, joint stereo, dual channel, mono) and quality its preset number (normal, low,
		/// high, voice, r3mix, very high, standard, fast standard, extreme, fast extreme, insane,
		/// ABR, CBR). The WAV header gives the input rate; lame has no switch for psyModel.
		/// Returns 0, or lame's exit code after its error text went to the status list.
		/// </summary>
		public int createmp3(string lamePath, string fileName, [MarshalAs(UnmanagedType.U1)] bool vbr, int bitrate, int maxbit, int stereomode, int sampleRate, int reSampleRate, int psyModel, [MarshalAs(UnmanagedType.U1)] bool emphasis, [MarshalAs(UnmanagedType.U1)] bool original, int vbrQuality, [MarshalAs(UnmanagedType.U1)] bool noBitReservoir, int quality)
		{
			string[] presets = { "-q 5", "-q 9", "-q 2", "--preset voice", "-V 3", "-q 0", "--preset standard", "--preset fast standard", "--preset extreme", "--preset fast extreme", "--preset insane", "--abr " + bitrate, "--preset cbr " + bitrate };
			string[] modes = { "s", "j", "d", "m" };
			StringBuilder args = new StringBuilder();
			if (quality >= 0 && quality < presets.Length)
			{
				args.Append(presets[quality]);
			}
			if (quality < 3 || quality == 5 || quality >= presets.Length)
			{
				args.Append(vbr ? " -V " + vbrQuality + " -b " + bitrate + " -B " + maxbit : " --cbr -b " + bitrate);
			}
			if (stereomode >= 0 && stereomode < modes.Length)
			{
				args.Append(" -m " + modes[stereomode]);
			}
			if (reSampleRate > 0)
			{
				args.Append(" --resample " + (reSampleRate / 1000.0).ToString(CultureInfo.InvariantCulture));
			}
			if (emphasis)
			{
				args.Append(" -e 5");
			}
			if (!original)
			{
				args.Append(" -o");
			}
			if (noBitReservoir)
			{
				args.Append(" --nores");
			}
			string path = fileName.Replace('\\', Path.DirectorySeparatorChar);
			args.Append(" \"" + path + ".wav\" \"" + path + ".mp3\"");
			ProcessStartInfo info = new ProcessStartInfo("lame", args.ToString());
			info.UseShellExecute = false;
			info.CreateNoWindow = true;
			info.RedirectStandardError = true;
			string error = null;
			int result;
			try
			{
				using (Process lame = Process.Start(info))
				{
					StringBuilder line = new StringBuilder();
					int shown = -1;
					int c;
					do
					{
						c = lame.StandardError.Read();
						if (c >= 0 && c != '\r' && c != '\n')
						{
							line.Append((char)c);
							continue;
						}
						Match percent = Regex.Match(line.ToString(), @"\(\s*(\d+)%\)");
						if (percent.Success)
						{
							int d1 = int.Parse(percent.Groups[1].Value);
							if (d1 != shown)
							{
								showStatus("ENCPROGRESS", 0, 0, d1, 0.0, fileName, null);
								shown = d1;
							}
						}
						else if (line.ToString().Trim().Length > 0)
						{
							error = line.ToString().Trim();
						}
						line.Length = 0;
					}
					while (c >= 0);
					lame.WaitForExit();
					result = lame.ExitCode;
				}
			}
			catch (System.ComponentModel.Win32Exception ex)
			{
				error = ex.Message;
				result = -1;
			}
			if (result != 0)
			{
				showStatus("2:lame: " + error, result, 0, 0.0, 0.0, fileName, null);
				return result;
			}
			showStatus("ENCPROGRESS", 0, 0, 100.0, 0.0, fileName, null);
			return 0;
		}
	}
}

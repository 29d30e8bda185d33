using System;

namespace MDaccess
{
	public partial class TMD
	{
		public int createmp3(string lamePath, string fileName, bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regPsyModel, bool regEmphasis, bool regOriginal, int regVBRquality, bool regNoResorvoir, int regQual) { throw new NotImplementedException(); }
	}
}

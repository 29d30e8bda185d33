using System;

namespace MDaccess
{
	public partial class TMD
	{
		int recordDX9(string lamePath, string fileName, string regRecString, bool saveAsMP3, uint starttrack, uint endtrack, bool vbr, int bitrate, int maxbit, int stereomode, int regSampleRate, int regReSampleRate, int regPsyModel, bool regEmphasis, bool regOriginal, int regVBRquality, bool regNoResorvoir, int regQual, bool useDirectXrecording, int dx9soundcard) { throw new NotImplementedException(); }
	}
}

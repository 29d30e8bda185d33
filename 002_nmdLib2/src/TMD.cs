using System;

namespace MDaccess
{
	public partial class TMD
	{
		public int getTrackLength(int track) { throw new NotImplementedException(); }
	}
}

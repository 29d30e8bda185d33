using System;

namespace MDaccess
{
	public partial class TMD
	{
		public static TMD Instance { get { throw new NotImplementedException(); } }
		public bool DoubleByte { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		public bool IsWindowsNT() { throw new NotImplementedException(); }
		public int initNetMD() { throw new NotImplementedException(); }
		public void closeNetMD() { throw new NotImplementedException(); }
		public int getTrackCount() { throw new NotImplementedException(); }
		public string getTrackName(int track) { throw new NotImplementedException(); }
		public string getTrackNameDB(int track) { throw new NotImplementedException(); }
		public void setTrackName(int track, string name) { throw new NotImplementedException(); }
		public void setTrackNameDB(int track, string name) { throw new NotImplementedException(); }
		public void setDiscName(string name) { throw new NotImplementedException(); }
		public void setDiscNameDB(string name) { throw new NotImplementedException(); }
		public string getDiscNameAutoUni() { throw new NotImplementedException(); }
		public string getTrackNameAutoUni(int track) { throw new NotImplementedException(); }
		public int getTrackSize(int track) { throw new NotImplementedException(); }
		public int getTrackLength(int track) { throw new NotImplementedException(); }
		public int getTrackBitRate(int track) { throw new NotImplementedException(); }
		public int getTrackCodec(int track) { throw new NotImplementedException(); }
		public int getTrackProtection(int track) { throw new NotImplementedException(); }
		public int getMediaCapacity() { throw new NotImplementedException(); }
		public int getBytesAvail() { throw new NotImplementedException(); }
		public bool isWriteProtected() { throw new NotImplementedException(); }
		public int getCurrentTrack() { throw new NotImplementedException(); }
		public int getCurrentTrackPosition() { throw new NotImplementedException(); }
		public int getState() { throw new NotImplementedException(); }
		public void play() { throw new NotImplementedException(); }
		public void pause() { throw new NotImplementedException(); }
		public void stop() { throw new NotImplementedException(); }
		public void go(int track) { throw new NotImplementedException(); }
		public void next(int count) { throw new NotImplementedException(); }
		public void prev(int count, int mode) { throw new NotImplementedException(); }
		public void ff() { throw new NotImplementedException(); }
		public void rew() { throw new NotImplementedException(); }
		public void eject() { throw new NotImplementedException(); }
		public bool ejected(int wait) { throw new NotImplementedException(); }
		public void poweroff() { throw new NotImplementedException(); }
		public void format() { throw new NotImplementedException(); }
		public void deleteTrack(int track) { throw new NotImplementedException(); }
		public void moveTrackFromAtoB(int from, int to) { throw new NotImplementedException(); }
		public bool checkIn(int track) { throw new NotImplementedException(); }
		public string import(string fileName) { throw new NotImplementedException(); }
		public void test(int n) { throw new NotImplementedException(); }
	}
}

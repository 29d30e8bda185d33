using System;
using System.IO;
using System.Text;
using NetMD;

namespace MDaccess
{
	/// <summary>
	/// The deck behind TMD is the one NETMD_DISC names (a disc file). Titles cross this class as
	/// strings whose characters are the title's bytes in code page 1252; the *AutoUni members
	/// answer plain Unicode.
	/// </summary>
	public partial class TMD
	{
		public static TMD Instance { get; } = new TMD();
		static readonly Encoding ansi = Encoding.GetEncoding(1252), sjis = Encoding.GetEncoding(932);
		static Deck deck;
		static bool connected;

		public bool DoubleByte { get; set; }

		public bool IsWindowsNT()
		{
			var p = Environment.OSVersion.Platform;
			return p != PlatformID.Win32Windows && p != PlatformID.Win32S;
		}

		/// <summary>Throws when there is no deck or no disc; answers 0 when connected.</summary>
		public int initNetMD()
		{
			string file = Environment.GetEnvironmentVariable("NETMD_DISC");
			if (string.IsNullOrEmpty(file)) throw new IOException("No NetMD deck found.");
			if (deck == null || deck.DiscFile != file) deck = new Deck(file);
			connected = false;
			deck.Connect();
			connected = true;
			return 0;
		}

		public void closeNetMD() { connected = false; }

		Deck D
		{
			get
			{
				if (!connected) throw new InvalidOperationException("Not connected to a NetMD deck.");
				return deck;
			}
		}

		static string Chars(byte[] b) => ansi.GetString(b);

		static string Narrow(string s)
		{
			var c = s.ToCharArray();
			for (int i = 0; i < c.Length; i++)
				if (c[i] == '\u3000') c[i] = ' ';
				else if (c[i] >= '\uFF01' && c[i] <= '\uFF5E') c[i] = (char)(c[i] - 0xFEE0);
			return new string(c);
		}

		/// <summary>Double-byte titles hold only full-width characters: ASCII and half-width katakana are widened.</summary>
		static byte[] Wide(string jisChars)
		{
			var sb = new StringBuilder();
			foreach (char c in sjis.GetString(ansi.GetBytes(jisChars)))
				if (c == ' ') sb.Append('\u3000');
				else if (c > ' ' && c <= '~') sb.Append((char)(c + 0xFEE0));
				else sb.Append(c);
			return sjis.GetBytes(Katakana(sb.ToString()));
		}

		static string Katakana(string s)
		{
			var sb = new StringBuilder();
			for (int i = 0; i < s.Length; i++)
			{
				int j = i;
				while (j < s.Length && s[j] >= '\uFF61' && s[j] <= '\uFF9F') j++;
				if (j == i) sb.Append(s[i]);
				else { sb.Append(s.Substring(i, j - i).Normalize(NormalizationForm.FormKC)); i = j - 1; }
			}
			return sb.ToString();
		}

		string Auto(byte[] sb, byte[] db)
		{
			var b = DoubleByte ? (db.Length > 0 ? db : sb) : (sb.Length > 0 ? sb : db);
			return sjis.GetString(b);
		}

		public int getTrackCount() => D.Tracks.Count;
		public string getTrackName(int track) => Chars(D[track].Title);
		public string getTrackNameDB(int track) => Chars(D[track].TitleDB);
		public void setTrackName(int track, string name) => D.SetTitle(track, ansi.GetBytes(Narrow(name)), false);
		public void setTrackNameDB(int track, string name) => D.SetTitle(track, Wide(name), true);
		public void setDiscName(string name) => D.SetTitle(0, ansi.GetBytes(Narrow(name)), false);
		public void setDiscNameDB(string name) => D.SetTitle(0, Wide(name), true);
		public string getDiscNameAutoUni() => Auto(D.Title, D.TitleDB);
		public string getTrackNameAutoUni(int track) => Auto(D[track].Title, D[track].TitleDB);

		public int getTrackSize(int track) => (int)D[track].Size;
		public int getTrackLength(int track) => D[track].LengthMs;
		public int getTrackBitRate(int track) => D[track].BitRate;
		public int getTrackCodec(int track) => D[track].Mode == Mode.SP || D[track].Mode == Mode.Mono ? 13 : 16;
		public int getTrackProtection(int track) => D[track].Protected ? 1 : 0;
		public int getMediaCapacity() => (int)D.Capacity;
		public int getBytesAvail() => (int)D.Free;
		public bool isWriteProtected() => D.WriteProtected;

		public int getCurrentTrack() => D.CurrentTrack;
		public int getCurrentTrackPosition() => D.Position;
		/// <summary>
		/// The track a recording of starttrack..endtrack is at: once the run's last track ends the
		/// deck moves on, after the disc's last back to track 1.
		/// </summary>
		int recordingTrack(uint starttrack, uint endtrack)
		{
			int track = getCurrentTrack();
			return track >= starttrack && track <= endtrack ? track : (int)endtrack;
		}
		public int getState() => (int)D.State;
		public void play() => D.Play();
		public void pause() => D.Pause();
		public void stop() => D.Stop();
		public void go(int track) => D.Go(track);
		public void next(int count) => D.Skip(count);
		public void prev(int count, int mode) => D.Skip(-count);
		public void ff() => D.FastForward();
		public void rew() => D.Rewind();
		public void eject() => D.Eject();
		public bool ejected(int wait) => !D.HasDisc;
		public void poweroff() => D.PowerOff();

		public void format() => D.Format();
		public void deleteTrack(int track) => D.Delete(track);
		public void moveTrackFromAtoB(int from, int to) => D.MoveTrack(from, to);

		/// <summary>Adds each OMG file as a checked-out track, in SP for codec 13, else in the file's LP mode.</summary>
		string checkOut(string[] filename, int codec13SP_16LP)
		{
			foreach (string f in filename)
			{
				var omg = Omg.Read(f);
				var title = sjis.GetBytes(omg.Title);
				D.Add(new Track
				{
					Title = title,
					TitleDB = title,
					LengthMs = omg.LengthMs,
					Mode = codec13SP_16LP == 13 ? Mode.SP : omg.BitRate <= 66000 ? Mode.LP4 : Mode.LP2,
					Protected = true,
					CheckedOut = true,
				});
			}
			return null;
		}

		/// <summary>Only a checked-out track goes back; any other answers false.</summary>
		public bool checkIn(int track)
		{
			if (!D[track].CheckedOut) return false;
			D.Delete(track);
			return true;
		}

		/// <summary>Turns a WAV file into an OMG file beside it (LP2 rate) and answers the OMG file's name.</summary>
		public string import(string fileName)
		{
			int byteRate = 0;
			long data = -1;
			using (var r = new BinaryReader(File.OpenRead(fileName)))
			{
				if (new string(r.ReadChars(4)) != "RIFF") throw new InvalidDataException(fileName + " is not a WAV file.");
				r.ReadInt32();
				if (new string(r.ReadChars(4)) != "WAVE") throw new InvalidDataException(fileName + " is not a WAV file.");
				while (data < 0 && r.BaseStream.Position + 8 <= r.BaseStream.Length)
				{
					string id = new string(r.ReadChars(4));
					int size = r.ReadInt32();
					long next = r.BaseStream.Position + size + (size & 1);
					if (id == "fmt ") { r.ReadInt32(); r.ReadInt32(); byteRate = r.ReadInt32(); }
					else if (id == "data") data = size;
					r.BaseStream.Position = next;
				}
			}
			if (byteRate <= 0 || data < 0) throw new InvalidDataException(fileName + " holds no sound.");
			string omg = Path.ChangeExtension(fileName, ".omg");
			new Omg { Title = Path.GetFileNameWithoutExtension(fileName), LengthMs = (int)(data * 1000 / byteRate), BitRate = 132000 }.Write(omg);
			return omg;
		}

		public void test(int n)
		{
		}
	}
}

// Stand-in for a NetMD MiniDisc deck on USB and its disc: one disc, read from a plain text file
// and written back on every change, holding both titles as bytes, the tracks' lengths and modes,
// write protection and capacity; a transport that runs on the wall clock; and the deck's own
// plain OMG file format for check-out.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace NetMD
{
	public enum Mode { SP, Mono, LP2, LP4 }
	public enum Transport { Stopped, Playing, Paused, FastForward, Rewind }

	public class Track
	{
		public byte[] Title = new byte[0], TitleDB = new byte[0];
		public int LengthMs;
		public Mode Mode;
		public bool Protected, CheckedOut;

		public int BitRate => Mode == Mode.SP ? 292000 : Mode == Mode.Mono ? 146000 : Mode == Mode.LP2 ? 132000 : 66000;
		public long Size => (long)LengthMs * BitRate / 8000;
	}

	public class Deck
	{
		// Room for the titles of each kind on one disc: 255 cells of 7 bytes.
		public const int TitleArea = 1785;
		const int WindSpeed = 10;
		static readonly Encoding sjis = Encoding.GetEncoding(932);
		static readonly Stopwatch clock = Stopwatch.StartNew();

		public readonly string DiscFile;
		public bool On = true, HasDisc;
		public long Capacity;
		public bool WriteProtected;
		public byte[] Title = new byte[0], TitleDB = new byte[0];
		public readonly List<Track> Tracks = new List<Track>();
		Transport state;
		int track = 1;
		double pos;
		long since;
		DateTime seen = DateTime.MinValue;

		public Deck(string discFile) { DiscFile = discFile; }

		/// <summary>Switches the deck on; a disc file written since the deck last saw it is (re)inserted, a missing one is no disc.</summary>
		public void Connect()
		{
			On = true;
			if (!File.Exists(DiscFile)) HasDisc = false;
			else if (File.GetLastWriteTimeUtc(DiscFile) != seen) Load();
			Check();
		}

		void Check()
		{
			if (!On) throw new IOException("The NetMD deck is switched off.");
			if (!HasDisc) throw new IOException("No disc in the NetMD deck.");
		}

		void Writable()
		{
			Check();
			if (WriteProtected) throw new UnauthorizedAccessException("The disc is write-protected.");
		}

		public Track this[int n]
		{
			get
			{
				Check();
				if (n < 1 || n > Tracks.Count) throw new ArgumentOutOfRangeException(nameof(n), n, "No such track.");
				return Tracks[n - 1];
			}
		}

		public long Free { get { Check(); return Capacity - Tracks.Sum(t => t.Size); } }

		public void Eject()
		{
			Check();
			Stop();
			HasDisc = false;
			seen = File.Exists(DiscFile) ? File.GetLastWriteTimeUtc(DiscFile) : DateTime.MinValue;
		}

		public void PowerOff()
		{
			if (HasDisc && On) Stop();
			On = false;
		}

		// Transport

		void Advance()
		{
			long now = clock.ElapsedMilliseconds;
			double dt = now - since;
			since = now;
			int speed = state == Transport.Playing ? 1 : state == Transport.FastForward ? WindSpeed : state == Transport.Rewind ? -WindSpeed : 0;
			if (speed == 0 || Tracks.Count == 0) return;
			pos += dt * speed;
			while (pos >= Tracks[track - 1].LengthMs)
			{
				pos -= Tracks[track - 1].LengthMs;
				if (++track > Tracks.Count) { track = 1; pos = 0; state = Transport.Stopped; return; }
			}
			while (pos < 0)
			{
				if (track == 1) { pos = 0; return; }
				pos += Tracks[--track - 1].LengthMs;
			}
		}

		void Move(Transport s) { Check(); Advance(); state = s; }

		public Transport State { get { Check(); Advance(); return state; } }
		public int CurrentTrack { get { Check(); Advance(); return Tracks.Count == 0 ? 0 : track; } }
		public int Position { get { Check(); Advance(); return (int)pos; } }

		public void Play() => Move(Transport.Playing);
		public void Pause() { Check(); Advance(); state = state == Transport.Paused ? Transport.Playing : Transport.Paused; }
		public void Stop() { Move(Transport.Stopped); pos = 0; }
		public void FastForward() => Move(Transport.FastForward);
		public void Rewind() => Move(Transport.Rewind);

		public void Go(int n)
		{
			var _ = this[n];
			Advance();
			track = n;
			pos = 0;
		}

		public void Skip(int count)
		{
			Check();
			Advance();
			track = Math.Max(1, Math.Min(Tracks.Count, track + count));
			pos = 0;
		}

		// Editing

		public void SetTitle(int n, byte[] title, bool doubleByte)
		{
			Writable();
			var others = new[] { doubleByte ? TitleDB : Title }.Concat(Tracks.Select(t => doubleByte ? t.TitleDB : t.Title)).ToList();
			others.RemoveAt(n);
			if (others.Sum(b => b.Length) + title.Length > TitleArea)
				throw new IOException("The title does not fit on the disc.");
			if (n == 0)
			{
				if (doubleByte) TitleDB = title; else Title = title;
			}
			else if (doubleByte) this[n].TitleDB = title;
			else this[n].Title = title;
			Save();
		}

		public void Delete(int n)
		{
			Writable();
			Tracks.Remove(this[n]);
			Edited();
		}

		/// <summary>Takes track a out and puts it before the track that was number b (b one past the last: at the end).</summary>
		public void MoveTrack(int a, int b)
		{
			Writable();
			var t = this[a];
			if (b < 1 || b > Tracks.Count + 1) throw new ArgumentOutOfRangeException(nameof(b), b, "No such place.");
			Tracks.Insert(b - 1, t);
			Tracks.RemoveAt(b <= a ? a : a - 1);
			Edited();
		}

		public void Format()
		{
			Writable();
			Tracks.Clear();
			Title = new byte[0];
			TitleDB = new byte[0];
			Edited();
		}

		public void Add(Track t)
		{
			Writable();
			if (t.Size > Free) throw new IOException("Not enough room on the disc.");
			Tracks.Add(t);
			Edited();
		}

		void Edited()
		{
			Stop();
			track = Math.Max(1, Math.Min(track, Tracks.Count));
			Save();
		}

		// The disc file: a disc line, then one line per track, fields split by tabs; titles are
		// Shift-JIS text with %XX for bytes that are not; flags: W write-protected, P protected,
		// C checked out, - none.

		void Load()
		{
			seen = File.GetLastWriteTimeUtc(DiscFile);
			Tracks.Clear();
			foreach (var line in File.ReadAllLines(DiscFile, Encoding.UTF8))
			{
				if (line.Length == 0 || line[0] == '#') continue;
				var f = line.Split('\t');
				if (f[0] == "disc")
				{
					Capacity = long.Parse(f[1], CultureInfo.InvariantCulture);
					WriteProtected = f[2].Contains("W");
					Title = Bytes(f[3]);
					TitleDB = Bytes(f[4]);
				}
				else if (f[0] == "track")
					Tracks.Add(new Track
					{
						Mode = (Mode)Enum.Parse(typeof(Mode), f[1], true),
						LengthMs = int.Parse(f[2], CultureInfo.InvariantCulture),
						Protected = f[3].Contains("P"),
						CheckedOut = f[3].Contains("C"),
						Title = Bytes(f[4]),
						TitleDB = Bytes(f[5]),
					});
				else throw new InvalidDataException("Disc file " + DiscFile + ": unknown line " + line);
			}
			HasDisc = true;
			track = 1;
			pos = 0;
			state = Transport.Stopped;
		}

		void Save()
		{
			var sb = new StringBuilder("# NetMD stand-in disc: see stubs/NetMD/Deck.cs\n");
			sb.Append("disc\t").Append(Capacity).Append('\t').Append(WriteProtected ? "W" : "-").Append('\t')
				.Append(Text(Title)).Append('\t').Append(Text(TitleDB)).Append('\n');
			foreach (var t in Tracks)
				sb.Append("track\t").Append(t.Mode).Append('\t').Append(t.LengthMs).Append('\t')
					.Append(t.Protected || t.CheckedOut ? (t.Protected ? "P" : "") + (t.CheckedOut ? "C" : "") : "-").Append('\t')
					.Append(Text(t.Title)).Append('\t').Append(Text(t.TitleDB)).Append('\n');
			File.WriteAllText(DiscFile, sb.ToString(), new UTF8Encoding(false));
			seen = File.GetLastWriteTimeUtc(DiscFile);
		}

		static string Text(byte[] b)
		{
			var sb = new StringBuilder();
			for (int i = 0; i < b.Length; i++)
			{
				int n = b[i] >= 0x81 && b[i] <= 0x9F || b[i] >= 0xE0 && b[i] <= 0xFC ? 2 : 1;
				if (b[i] >= 0x20 && b[i] != '%' && i + n <= b.Length)
				{
					string s = sjis.GetString(b, i, n);
					if (s.Length == 1 && sjis.GetBytes(s).SequenceEqual(b.Skip(i).Take(n)))
					{
						sb.Append(s);
						i += n - 1;
						continue;
					}
				}
				sb.Append('%').Append(b[i].ToString("X2"));
			}
			return sb.ToString();
		}

		static byte[] Bytes(string s)
		{
			var b = new List<byte>();
			for (int i = 0; i < s.Length; i++)
			{
				if (s[i] == '%' && i + 2 < s.Length && byte.TryParse(s.Substring(i + 1, 2), NumberStyles.HexNumber, null, out byte x))
				{
					b.Add(x);
					i += 2;
				}
				else b.AddRange(sjis.GetBytes(s.Substring(i, 1)));
			}
			return b.ToArray();
		}
	}

	/// <summary>The deck's own plain OMG file: a first line naming the format, then title, length and bit rate.</summary>
	public class Omg
	{
		const string Magic = "NetMD stand-in OMG";
		public string Title;
		public int LengthMs, BitRate;

		public static Omg Read(string file)
		{
			var lines = File.ReadAllLines(file, Encoding.UTF8);
			if (lines.Length == 0 || lines[0] != Magic) throw new InvalidDataException(file + " is not an OMG file.");
			var f = lines.Skip(1).Select(l => l.Split(new[] { '\t' }, 2)).Where(p => p.Length == 2).ToDictionary(p => p[0], p => p[1]);
			return new Omg { Title = f["title"], LengthMs = int.Parse(f["length"], CultureInfo.InvariantCulture), BitRate = int.Parse(f["bitrate"], CultureInfo.InvariantCulture) };
		}

		public void Write(string file) =>
			File.WriteAllText(file, Magic + "\ntitle\t" + Title + "\nlength\t" + LengthMs + "\nbitrate\t" + BitRate + "\n", new UTF8Encoding(false));
	}
}

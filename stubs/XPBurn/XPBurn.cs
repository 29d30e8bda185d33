// Stand-in for the XPBurn CD writer: the disc in the drive is a folder that XPBURN_DISC_DIR names
// (default: XPBurnDisc in the user's temp folder). Each added WAV is checked and copied at once to
// the drive's staging folder beside it (the disc's name + ".staging"); RecordAudioDisc writes the
// staged tracks in the order they were added as Track01.wav, Track02.wav, ... onto a blank disc,
// and IsBurning is true while it writes; Erase empties the disc.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace XPBurn
{
	public enum RecordType { Audio, toHeightBits }

	public enum RecorderType { cdPlusRW }

	public enum EraseKind { cdErase_Full, cdErase_Quick }

	public class XPBurnCD
	{
		readonly List<string> staged = new List<string>();
		string stagingDir;
		volatile bool burning, cancel;

		public RecordType ActiveFormat { get; set; }
		public RecorderType fRecorderType { get; set; }
		public bool IsBurning { get { return burning; } }

		public bool Cancel
		{
			get { return cancel; }
			set
			{
				cancel = value;
				if (value && !burning) Discard();
			}
		}

		static string DiscDir
		{
			get { return Environment.GetEnvironmentVariable("XPBURN_DISC_DIR") ?? Path.Combine(Path.GetTempPath(), "XPBurnDisc"); }
		}

		// The flags of Erase and RecordAudioDisc are drive options that a folder has no use for.
		public void Erase(EraseKind kind, bool flag)
		{
			var disc = new DirectoryInfo(DiscDir);
			if (!disc.Exists) return;
			foreach (var f in disc.GetFiles()) f.Delete();
			foreach (var d in disc.GetDirectories()) d.Delete(true);
		}

		public void initWAVrec()
		{
			Discard();
			cancel = false;
			stagingDir = Path.GetFullPath(DiscDir).TrimEnd(Path.DirectorySeparatorChar) + ".staging";
			if (Directory.Exists(stagingDir)) Directory.Delete(stagingDir, true);
			Directory.CreateDirectory(stagingDir);
		}

		// The index points and the two offsets are for tracks cut from part of a file; the callers
		// add whole files only (Nothing, 0, 0).
		public bool AddWAVfile(string fileName, int[] indexes, int startOffset, int endOffset)
		{
			if (stagingDir == null || !IsReadableWav(fileName)) return false;
			string copy = Path.Combine(stagingDir, (staged.Count + 1).ToString("D3") + ".wav");
			try { File.Copy(fileName, copy); }
			catch (IOException) { return false; }
			staged.Add(copy);
			return true;
		}

		public void RecordAudioDisc(bool flag1, bool flag2, bool flag3)
		{
			if (staged.Count == 0) throw new InvalidOperationException("No tracks have been added.");
			string disc = DiscDir;
			if (Directory.Exists(disc) && Directory.GetFileSystemEntries(disc).Length > 0)
				throw new IOException("The disc in the drive is not blank.");
			Directory.CreateDirectory(disc);
			cancel = false;
			burning = true;
			try
			{
				for (int i = 0; i < staged.Count && !cancel; i++)
					File.Copy(staged[i], Path.Combine(disc, "Track" + (i + 1).ToString("D2") + ".wav"));
			}
			finally { burning = false; }
			Discard();
		}

		void Discard()
		{
			staged.Clear();
			if (stagingDir != null && Directory.Exists(stagingDir)) Directory.Delete(stagingDir, true);
			stagingDir = null;
		}

		static bool IsReadableWav(string fileName)
		{
			try
			{
				using (var r = new BinaryReader(File.OpenRead(fileName), Encoding.ASCII))
				{
					if (new string(r.ReadChars(4)) != "RIFF") return false;
					r.ReadInt32();
					if (new string(r.ReadChars(4)) != "WAVE") return false;
					bool fmt = false;
					while (r.BaseStream.Position + 8 <= r.BaseStream.Length)
					{
						string id = new string(r.ReadChars(4));
						long size = r.ReadUInt32();
						long next = r.BaseStream.Position + size + (size & 1);
						if (id == "data") return fmt && next - (size & 1) <= r.BaseStream.Length;
						if (id == "fmt ")
						{
							if (size < 16 || r.ReadInt16() != 1) return false;
							fmt = true;
						}
						r.BaseStream.Position = next;
					}
					return false;
				}
			}
			catch (IOException) { return false; }
			catch (UnauthorizedAccessException) { return false; }
		}
	}
}

// Stand-in for the WaveLib wave-out player and audio mixer over winmm: the player asks its fill
// handler for each buffer at the real rate of the format and discards the sound; the mixer is one
// sound card whose recording and playback lines keep their volume, selection and mute.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Threading;

namespace WaveLib
{
	public delegate void BufferFillEventHandler(IntPtr data, int size);

	public class WaveFormat
	{
		public short wFormatTag = 1, nChannels, nBlockAlign, wBitsPerSample;
		public int nSamplesPerSec, nAvgBytesPerSec;

		public WaveFormat(int rate, int bits, int channels)
		{
			nChannels = (short)channels;
			nSamplesPerSec = rate;
			wBitsPerSample = (short)bits;
			nBlockAlign = (short)(channels * bits / 8);
			nAvgBytesPerSec = nBlockAlign * rate;
		}
	}

	public class WaveOutPlayer : IDisposable
	{
		readonly Thread thread;
		volatile bool stopped;

		public WaveOutPlayer(int device, WaveFormat format, int bufferSize, int bufferCount, BufferFillEventHandler fillProc)
		{
			int waitMs = Math.Max(1, bufferSize * 1000 / format.nAvgBytesPerSec);
			thread = new Thread(() =>
			{
				IntPtr buffer = Marshal.AllocHGlobal(bufferSize);
				try
				{
					while (!stopped)
					{
						fillProc(buffer, bufferSize);
						Thread.Sleep(waitMs);
					}
				}
				finally { Marshal.FreeHGlobal(buffer); }
			}) { IsBackground = true };
			thread.Start();
		}

		public void Dispose()
		{
			stopped = true;
			if (Thread.CurrentThread != thread) thread.Join();
		}
	}
}

namespace WaveLib.AudioMixer
{
	public class MixerDetail
	{
		public string MixerName;
		public int DeviceId;
	}

	public class MixerLine
	{
		public string Name;
		public int Volume = 32768;
		public bool Selected, Mute;
		public bool ContainsVolume = true, ContainsMute = true;
		public uint Channels = 2;
	}

	public class Mixer
	{
		readonly Dictionary<int, List<MixerLine>> linesByDevice;
		readonly string[] lineNames;
		public int DeviceId;

		internal Mixer(string[] lineNames)
		{
			this.lineNames = lineNames;
			linesByDevice = new Dictionary<int, List<MixerLine>>();
		}

		public List<MixerLine> Lines
		{
			get
			{
				if (!linesByDevice.TryGetValue(DeviceId, out List<MixerLine> lines))
				{
					lines = new List<MixerLine>();
					foreach (string name in lineNames) lines.Add(new MixerLine { Name = name, Selected = lines.Count == 0 });
					linesByDevice[DeviceId] = lines;
				}
				return lines;
			}
		}

		public List<MixerLine> UserLines { get { return Lines; } }
	}

	/// <summary>One sound card; the lines are shared by every Mixers object, as a card's are.</summary>
	public class Mixers
	{
		static readonly Mixer recording = new Mixer(new[] { "Line In", "Microphone", "CD Audio", "Stereo Mix" });
		static readonly Mixer playback = new Mixer(new[] { "Wave", "Line In", "Microphone", "CD Audio" });
		public List<MixerDetail> Devices { get; } = new List<MixerDetail> { new MixerDetail { MixerName = "Sound Card", DeviceId = 0 } };
		public Mixer Recording { get { return recording; } }
		public Mixer Playback { get { return playback; } }
	}
}

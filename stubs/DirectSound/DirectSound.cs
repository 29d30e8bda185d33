// Stand-in for Managed DirectX's Microsoft.DirectX.DirectSound capture classes: one capture
// device whose buffer fills with silence at the real rate of its format while it is started.
using System;
using System.Collections;
using System.Threading;
using Microsoft.Win32.SafeHandles;

namespace Microsoft.DirectX.DirectSound
{
	public enum WaveFormatTag : short { Pcm = 1 }
	public enum LockFlag { None = 0 }

	public struct WaveFormat
	{
		public WaveFormatTag FormatTag;
		public short Channels;
		public int SamplesPerSecond;
		public int AverageBytesPerSecond;
		public short BlockAlign;
		public short BitsPerSample;
	}

	public struct BufferPositionNotify
	{
		public int Offset;
		public IntPtr EventNotifyHandle;
	}

	public struct DeviceInformation
	{
		public Guid DriverGuid;
		public string Description;
		public string ModuleName;
	}

	public class CaptureDevicesCollection : IEnumerable
	{
		static readonly DeviceInformation[] devices = { new DeviceInformation { DriverGuid = Guid.Empty, Description = "Primary Sound Capture Driver", ModuleName = "" } };
		public int Count { get { return devices.Length; } }
		public DeviceInformation this[int index] { get { return devices[index]; } }
		public IEnumerator GetEnumerator() { return devices.GetEnumerator(); }
	}

	public class Capture : IDisposable
	{
		/// <summary>
		/// The guid is ignored and nothing is opened, unlike DirectSound, which opens the capture
		/// device the guid names.
		/// </summary>
		public Capture(Guid driverGuid) { }
		public void Dispose() { }
	}

	public class CaptureBufferDescription
	{
		public int BufferBytes;
		public WaveFormat Format;
	}

	public class CaptureBuffer : IDisposable
	{
		readonly byte[] data;
		readonly int bytesPerSecond, blockAlign;
		DateTime startedAt;
		long startedBytes, stoppedBytes;
		bool capturing;
		internal Notify notify;

		public CaptureBuffer(CaptureBufferDescription description, Capture device)
		{
			WaveFormat f = description.Format;
			if (device == null || f.FormatTag != WaveFormatTag.Pcm || f.BlockAlign <= 0 || f.AverageBytesPerSecond <= 0 || description.BufferBytes <= 0)
				throw new ArgumentException("format not supported");
			data = new byte[description.BufferBytes];
			bytesPerSecond = f.AverageBytesPerSecond;
			blockAlign = f.BlockAlign;
		}

		public bool Disposed { get; private set; }
		public bool Capturing { get { return capturing; } }

		/// <summary>Bytes captured since the first start, whole blocks only.</summary>
		internal long CapturedBytes
		{
			get
			{
				if (!capturing) return stoppedBytes;
				long n = startedBytes + (long)((DateTime.UtcNow - startedAt).TotalSeconds * bytesPerSecond);
				return n - n % blockAlign;
			}
		}

		/// <summary>
		/// Both positions come out equal here, whereas in DirectSound the capture position runs
		/// ahead of the read position, which marks how far data is safe to read.
		/// </summary>
		public void GetCurrentPosition(out int capturePosition, out int readPosition)
		{
			readPosition = (int)(CapturedBytes % data.Length);
			capturePosition = readPosition;
		}

		/// <summary>
		/// looping is ignored and the position always wraps around the buffer, whereas DirectSound
		/// stops a non-looping capture once the buffer is full.
		/// </summary>
		public void Start(bool looping)
		{
			if (capturing) return;
			startedBytes = stoppedBytes;
			startedAt = DateTime.UtcNow;
			capturing = true;
			notify?.Watch();
		}

		public void Stop()
		{
			if (!capturing) return;
			stoppedBytes = CapturedBytes;
			capturing = false;
		}

		/// <summary>Copies from the circular buffer; the captured sound is silence, so the bytes are zeros.</summary>
		public Array Read(int bufferStartingLocation, Type returnedDataType, LockFlag flag, params int[] ranks)
		{
			byte[] result = new byte[ranks[0]];
			for (int i = 0; i < result.Length; i++)
				result[i] = data[(bufferStartingLocation + i) % data.Length];
			return result;
		}

		public void Dispose()
		{
			Stop();
			Disposed = true;
		}
	}

	/// <summary>Signals each event as the capture position passes its offset.</summary>
	public class Notify : IDisposable
	{
		readonly CaptureBuffer buffer;
		BufferPositionNotify[] positions = new BufferPositionNotify[0];
		Thread watcher;
		volatile bool disposed;

		public Notify(CaptureBuffer buffer)
		{
			this.buffer = buffer;
			buffer.notify = this;
		}

		public void SetNotificationPositions(BufferPositionNotify[] positionNotify, int numberOfNotifications)
		{
			positions = new BufferPositionNotify[numberOfNotifications];
			Array.Copy(positionNotify, positions, numberOfNotifications);
			if (buffer.Capturing) Watch();
		}

		internal void Watch()
		{
			if (watcher != null) return;
			watcher = new Thread(Run) { IsBackground = true };
			watcher.Start();
		}

		void Run()
		{
			long size = 0;
			foreach (BufferPositionNotify p in positions) size = Math.Max(size, p.Offset + 1);
			long done = buffer.CapturedBytes;
			while (!disposed && !buffer.Disposed)
			{
				Thread.Sleep(10);
				long now = buffer.CapturedBytes;
				foreach (BufferPositionNotify p in positions)
				{
					long first = done <= p.Offset ? p.Offset : p.Offset + (done - p.Offset + size - 1) / size * size;
					if (first < now) Signal(p.EventNotifyHandle);
				}
				done = now;
			}
		}

		static void Signal(IntPtr handle)
		{
			using (var e = new EventWaitHandle(false, EventResetMode.AutoReset))
			{
				SafeWaitHandle own = e.SafeWaitHandle;
				e.SafeWaitHandle = new SafeWaitHandle(handle, false);
				e.Set();
				e.SafeWaitHandle = own;
			}
		}

		public void Dispose() { disposed = true; }
	}
}

// Stands in for the freedb server (freedb.freedb.org, ~cddb/cddb.cgi over HTTP) that FormMain and
// FormFreedb ask. Answers `cddb query` and `cddb read` in the cddb protocol's status lines, from a
// folder of xmcd entries (<folder>/<category>/<disc id>) whose bytes it sends as they are stored.
// Start: mono cddbd.exe [port [folder]] (defaults 8880 and the cddb folder beside the exe); the
// program reaches it through http_proxy=http://127.0.0.1:<port>.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

public class Cddbd
{
	// Frames (1/75 s) each offset, and seconds the length, may differ for a close match.
	const int FuzzyFrames = 750, FuzzySeconds = 10;
	static readonly Encoding Bytes = Encoding.GetEncoding(28591);
	readonly TcpListener listener;
	public string Folder;
	public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;

	public Cddbd(int port, string folder)
	{
		Folder = folder;
		listener = new TcpListener(IPAddress.Loopback, port);
		listener.Start();
		new Thread(() => { while (true) { var c = listener.AcceptTcpClient(); ThreadPool.QueueUserWorkItem(_ => Handle(c)); } }) { IsBackground = true }.Start();
	}

	static void Main(string[] args)
	{
		var server = new Cddbd(args.Length > 0 ? int.Parse(args[0]) : 8880, args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cddb"));
		Console.WriteLine("cddb stand-in on 127.0.0.1:" + server.Port + ", entries in " + server.Folder);
		Thread.Sleep(Timeout.Infinite);
	}

	void Handle(TcpClient client)
	{
		using (client)
		using (var stream = client.GetStream())
		{
			var reader = new StreamReader(stream, Bytes);
			var request = (reader.ReadLine() ?? "").Split(' ');
			while (!string.IsNullOrEmpty(reader.ReadLine())) { }
			string status = "200 OK", body;
			Uri uri;
			if (request.Length < 2 || !Uri.TryCreate(new Uri("http://localhost"), request[1], out uri) || uri.AbsolutePath != "/~cddb/cddb.cgi")
			{
				status = "404 Not Found";
				body = "404 Not Found\r\n";
			}
			else
				body = Answer(uri.Query.TrimStart('?').Split('&').Select(p => p.Split(new[] { '=' }, 2)).Where(p => p.Length == 2)
					.GroupBy(p => p[0]).ToDictionary(g => g.Key, g => Uri.UnescapeDataString(g.First()[1].Replace('+', ' '))));
			Console.WriteLine(request.ElementAtOrDefault(1) + " -> " + status + ", " + body.Split('\r')[0]);
			var bytes = Bytes.GetBytes("HTTP/1.0 " + status + "\r\nContent-Type: text/plain\r\nContent-Length: " + Bytes.GetByteCount(body) + "\r\nConnection: close\r\n\r\n" + body);
			stream.Write(bytes, 0, bytes.Length);
		}
	}

	string Answer(Dictionary<string, string> args)
	{
		string cmd, hello, proto;
		args.TryGetValue("cmd", out cmd);
		int level;
		if (!args.TryGetValue("hello", out hello) || hello.Split(' ').Length != 4)
			return "409 No handshake\r\n";
		if (!args.TryGetValue("proto", out proto)) proto = "1";
		// Levels above 5 are refused with 501 here. The freedb server also takes level 6, at which
		// it sends entries in UTF-8.
		if (!int.TryParse(proto, out level) || level < 1 || level > 5)
			return "501 Illegal CDDB protocol level.\r\n";
		var words = (cmd ?? "").Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
		// Only `cddb query` and `cddb read` are answered. The freedb server also serves commands
		// such as sites, motd, stat and ver, which all get 500 from this stub.
		if (words.Length < 2 || words[0].ToLowerInvariant() != "cddb" || (words[1].ToLowerInvariant() != "query" && words[1].ToLowerInvariant() != "read"))
			return "500 Unrecognized command.\r\n";
		List<Entry> entries;
		try { entries = Entry.All(Folder); }
		catch (IOException) { return "402 Server error.\r\n"; }
		catch (UnauthorizedAccessException) { return "402 Server error.\r\n"; }
		if (words[1].ToLowerInvariant() == "read")
		{
			if (words.Length != 4) return "500 Command syntax error: incorrect number of arguments.\r\n";
			var entry = entries.FirstOrDefault(e => e.Category == words[2].ToLowerInvariant() && e.Ids.Contains(words[3].ToLowerInvariant()));
			if (entry == null) return "401 " + words[2] + " " + words[3] + " No such CD entry in database.\r\n";
			return "210 " + entry.Category + " " + words[3].ToLowerInvariant() + " CD database entry follows (until terminating `.')\r\n" + string.Join("\r\n", entry.Lines) + "\r\n.\r\n";
		}
		int count, seconds;
		if (words.Length < 4 || !int.TryParse(words[3], out count) || words.Length != 5 + count)
			return "500 Command syntax error: incorrect number of arguments.\r\n";
		var offsets = new int[count];
		for (int i = 0; i < count; i++)
			if (!int.TryParse(words[4 + i], out offsets[i]))
				return "500 Command syntax error: bad track offset.\r\n";
		if (!int.TryParse(words[4 + count], out seconds))
			return "500 Command syntax error: bad disc length.\r\n";
		string id = words[2].ToLowerInvariant();
		var exact = entries.Where(e => e.Ids.Contains(id)).ToList();
		if (exact.Count > 0 && level < 4)
			return "200 " + exact[0].Category + " " + id + " " + exact[0].Title + "\r\n";
		if (exact.Count > 0)
			return "210 Found exact matches, list follows (until terminating `.')\r\n" + string.Concat(exact.Select(e => e.Category + " " + id + " " + e.Title + "\r\n")) + ".\r\n";
		var close = entries.Where(e => e.Offsets.Count == count && Math.Abs(e.Length - seconds) <= FuzzySeconds
			&& e.Offsets.Select((o, i) => Math.Abs(o - offsets[i])).All(d => d <= FuzzyFrames)).ToList();
		if (close.Count == 0)
			return "202 No match found\r\n";
		return "211 Found inexact matches, list follows (until terminating `.')\r\n" + string.Concat(close.Select(e => e.Category + " " + e.Ids[0] + " " + e.Title + "\r\n")) + ".\r\n";
	}

	class Entry
	{
		public string Category, Title = "";
		public List<string> Ids = new List<string>(), Lines;
		public List<int> Offsets = new List<int>();
		public int Length;

		public static List<Entry> All(string folder)
		{
			return Directory.GetDirectories(folder).OrderBy(d => d, StringComparer.Ordinal)
				.SelectMany(d => Directory.GetFiles(d).OrderBy(f => f, StringComparer.Ordinal).Select(f => Read(Path.GetFileName(d).ToLowerInvariant(), f))).ToList();
		}

		static Entry Read(string category, string file)
		{
			var e = new Entry { Category = category };
			e.Ids.Add(Path.GetFileName(file).ToLowerInvariant());
			e.Lines = Bytes.GetString(File.ReadAllBytes(file)).Replace("\r\n", "\n").TrimEnd('\n').Split('\n').ToList();
			bool inOffsets = false;
			foreach (var line in e.Lines)
			{
				int n;
				if (line.StartsWith("#"))
				{
					string text = line.TrimStart('#').Trim();
					if (text == "Track frame offsets:") inOffsets = true;
					else if (inOffsets && int.TryParse(text, out n)) e.Offsets.Add(n);
					else inOffsets = false;
					if (text.StartsWith("Disc length:") && int.TryParse(text.Substring(12).Trim().Split(' ')[0], out n)) e.Length = n;
				}
				else if (line.StartsWith("DISCID="))
					e.Ids.AddRange(line.Substring(7).Split(',').Select(i => i.Trim().ToLowerInvariant()).Where(i => i.Length > 0 && !e.Ids.Contains(i)));
				else if (line.StartsWith("DTITLE="))
					e.Title += line.Substring(7);
			}
			return e;
		}
	}
}

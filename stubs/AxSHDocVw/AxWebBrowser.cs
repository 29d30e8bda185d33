// Stand-in for the Internet Explorer ActiveX control (AxSHDocVw.AxWebBrowser), which Mono can't
// host: it renders nothing, keeps the address it is sent to and raises the browser's events.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxSHDocVw
{
	public class DWebBrowserEvents2_OnStatusBarEvent
	{
		public bool statusBar;
		public DWebBrowserEvents2_OnStatusBarEvent(bool statusBar) { this.statusBar = statusBar; }
	}

	public class DWebBrowserEvents2_StatusTextChangeEvent
	{
		public string text;
		public DWebBrowserEvents2_StatusTextChangeEvent(string text) { this.text = text; }
	}

	public delegate void DWebBrowserEvents2_OnStatusBarEventHandler(object sender, DWebBrowserEvents2_OnStatusBarEvent e);
	public delegate void DWebBrowserEvents2_StatusTextChangeEventHandler(object sender, DWebBrowserEvents2_StatusTextChangeEvent e);

	/// <summary>The loaded page as the program reads it: only its address.</summary>
	public class HTMLDocument
	{
		public string url;
		public HTMLDocument(string url) { this.url = url; }
	}

	public class AxWebBrowser : Control, ISupportInitialize
	{
		public event DWebBrowserEvents2_OnStatusBarEventHandler OnStatusBar;
		public event DWebBrowserEvents2_StatusTextChangeEventHandler StatusTextChange;
		public event EventHandler DownloadComplete;

		public AxHost.State OcxState { get; set; }
		public new bool RightToLeft { get; set; }
		public string LocationURL { get; private set; } = "";
		public object Document { get { return new HTMLDocument(LocationURL); } }

		public void Navigate(string url)
		{
			LocationURL = url;
			OnStatusBar?.Invoke(this, new DWebBrowserEvents2_OnStatusBarEvent(true));
			StatusTextChange?.Invoke(this, new DWebBrowserEvents2_StatusTextChangeEvent(url));
			DownloadComplete?.Invoke(this, EventArgs.Empty);
		}

		public void BeginInit() { }
		public void EndInit() { }
	}
}

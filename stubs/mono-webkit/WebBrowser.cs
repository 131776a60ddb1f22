// Stand-in for the browser engine behind Mono's WebBrowser control, which has none here.
// It renders nothing and runs no script: Go(url) fetches the page (through the usual proxy
// setting) between LoadStarted and LoadFinished, so the control's ReadyState reaches Complete.
using System;
using System.Net;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

#pragma warning disable 67 // events the stand-in never raises

namespace Mono.WebKit
{
	/// <summary>
	/// Reports itself initialized after Load, but answers most queries with null, false or zero and
	/// ignores most calls, so that Go(url), also reached through Go(url, flags), is the only call
	/// that does work.
	/// </summary>
	public class WebBrowser : IWebBrowser, INavigation
	{
		public bool Load (IntPtr handle, int width, int height) { Initialized = true; return true; }
		public bool Initialized { get; private set; }
		public INavigation Navigation { get { return this; } }
		/// <summary>
		/// This stub always returns null, whereas a real engine exposes the loaded page's DOM.
		/// </summary>
		public IDocument Document { get { return null; } }
		public IWindow Window { get { return null; } }
		public bool Offline { get; set; }

		public void Go (string url)
		{
			LoadStarted?.Invoke (this, new LoadStartedEventArgs (url, null));
			try {
				using (var client = new WebClient ())
					client.DownloadData (url);
			} catch (System.Exception) {
			}
			LoadFinished?.Invoke (this, new LoadFinishedEventArgs (url));
		}

		public void Go (string url, LoadFlags flags) { Go (url); }
		public void Go (int index) { }
		public void Go (int index, bool relative) { }
		public bool Back () { return false; }
		public bool Forward () { return false; }
		public void Home () { }
		public void Reload () { }
		public void Reload (ReloadOption option) { }
		public void Stop () { }
		public bool CanGoBack { get { return false; } }
		public bool CanGoForward { get { return false; } }
		public int HistoryCount { get { return 0; } }

		public void Activate () { }
		public void Deactivate () { }
		public void ExecuteScript (string script) { }
		public void FocusIn (FocusOption focus) { }
		public void FocusOut () { }
		public void Render (byte[] data) { }
		public void Render (string html) { }
		public void Render (string html, string uri, string contentType) { }
		public void Resize (int width, int height) { }
		public void Shutdown () { }

		public event AlertEventHandler Alert;
		public event ContextMenuEventHandler ContextMenuShown;
		public event CreateNewWindowEventHandler CreateNewWindow;
		public event EventHandler Focus;
		public event NodeEventHandler KeyDown;
		public event NodeEventHandler KeyPress;
		public event NodeEventHandler KeyUp;
		public event LoadCommitedEventHandler LoadCommited;
		public event LoadFinishedEventHandler LoadFinished;
		public event LoadStartedEventHandler LoadStarted;
		public event NodeEventHandler MouseClick;
		public event NodeEventHandler MouseDoubleClick;
		public event NodeEventHandler MouseDown;
		public event NodeEventHandler MouseEnter;
		public event NodeEventHandler MouseLeave;
		public event NodeEventHandler MouseMove;
		public event NodeEventHandler MouseUp;
		public event NavigationRequestedEventHandler NavigationRequested;
		public event ProgressChangedEventHandler ProgressChanged;
		public event SecurityChangedEventHandler SecurityChanged;
		public event StatusChangedEventHandler StatusChanged;
	}
}

// The events of the stand-in browser engine (see ../WebBrowser.vb), in C# because Visual Basic
// cannot declare an event whose delegate returns a value (CreateNewWindowEventHandler), and
// events can't be overridden: this base class holds IWebBrowser's events, the Visual Basic
// WebBrowser overrides everything else. Only the load events are ever raised.
using System;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
	public abstract class EngineEvents : IWebBrowser
	{
#pragma warning disable 0067 // only the load events are raised
		public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick, MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
		public event EventHandler Focus;
		public event CreateNewWindowEventHandler CreateNewWindow;
		public event AlertEventHandler Alert;
		public event LoadStartedEventHandler LoadStarted;
		public event LoadCommitedEventHandler LoadCommited;
		public event ProgressChangedEventHandler ProgressChanged;
		public event LoadFinishedEventHandler LoadFinished;
		public event StatusChangedEventHandler StatusChanged;
		public event SecurityChangedEventHandler SecurityChanged;
		public event ContextMenuEventHandler ContextMenuShown;
		public event NavigationRequestedEventHandler NavigationRequested;
#pragma warning restore 0067

		/// <summary>Reports a finished load of Uri as a real engine does: started, committed, finished.</summary>
		protected void OnLoaded (string uri)
		{
			LoadStarted?.Invoke (this, new LoadStartedEventArgs (uri, ""));
			LoadCommited?.Invoke (this, new LoadCommitedEventArgs (uri));
			LoadFinished?.Invoke (this, new LoadFinishedEventArgs (uri));
		}

		public abstract bool Load (IntPtr handle, int width, int height);
		public abstract void Shutdown ();
		public abstract void FocusIn (FocusOption focus);
		public abstract void FocusOut ();
		public abstract void Activate ();
		public abstract void Deactivate ();
		public abstract void Resize (int width, int height);
		public abstract void Render (byte[] data);
		public abstract void Render (string html);
		public abstract void Render (string html, string uri, string contentType);
		public abstract void ExecuteScript (string script);
		public abstract bool Initialized { get; }
		public abstract IWindow Window { get; }
		public abstract IDocument Document { get; }
		public abstract bool Offline { get; set; }
		public abstract INavigation Navigation { get; }
	}
}

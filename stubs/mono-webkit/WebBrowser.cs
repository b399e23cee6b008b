// STAND-IN, not a browser engine. Mono's WebBrowser control has no engine on Debian and falls back
// to a null browser whose Navigate does nothing. Mono's Manager loads this class instead when
// MONO_BROWSER_ENGINE=webkit and the assembly mono-webkit lies beside the program or on MONO_PATH.
// It renders nothing and fetches nothing: it keeps the history and reports each navigation to the
// control (LoadStarted, then LoadCommited with the address), so that the program's own code runs.
// It is written in C# because Visual Basic cannot implement IWebBrowser: the delegate of its
// CreateNewWindow event returns Boolean (BC31084).
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
    public class WebBrowser : IWebBrowser, INavigation
    {
        Control control;
        readonly List<string> history = new List<string>();
        int current = -1;

        public bool Load(IntPtr handle, int width, int height)
        {
            control = Control.FromHandle(handle);
            return true;
        }

        // Posted to the control's thread, so that Navigate returns before the page "arrives".
        void Raise()
        {
            string uri = history[current];
            control.BeginInvoke((MethodInvoker)delegate {
                if (LoadStarted != null) LoadStarted(this, new LoadStartedEventArgs(uri, null));
                if (LoadCommited != null) LoadCommited(this, new LoadCommitedEventArgs(uri));
            });
        }

        public void Go(string url)
        {
            if (string.IsNullOrEmpty(url))
                url = "about:blank";
            else if (url.IndexOf("://") < 0 && !url.StartsWith("about:"))
                url = "http://" + url;
            history.RemoveRange(current + 1, history.Count - current - 1);
            history.Add(url);
            current = history.Count - 1;
            Raise();
        }

        public void Go(string url, LoadFlags flags) { Go(url); }

        public void Go(int index) { Go(index, false); }

        public void Go(int index, bool relative)
        {
            if (relative) index += current;
            if (index < 0 || index >= history.Count) return;
            current = index;
            Raise();
        }

        public bool Back()
        {
            if (!CanGoBack) return false;
            Go(-1, true);
            return true;
        }

        public bool Forward()
        {
            if (!CanGoForward) return false;
            Go(1, true);
            return true;
        }

        public void Reload()
        {
            if (current >= 0) Raise();
        }

        public void Reload(ReloadOption option) { Reload(); }

        public bool CanGoBack { get { return current > 0; } }
        public bool CanGoForward { get { return current < history.Count - 1; } }
        public int HistoryCount { get { return history.Count; } }
        public INavigation Navigation { get { return this; } }
        public bool Initialized { get { return control != null; } }
        public IWindow Window { get { return null; } }
        public IDocument Document { get { return null; } }
        public bool Offline { get; set; }

        public void Home() { }
        public void Stop() { }
        public void Shutdown() { }
        public void FocusIn(FocusOption focus) { }
        public void FocusOut() { }
        public void Activate() { }
        public void Deactivate() { }
        public void Resize(int width, int height) { }
        public void Render(byte[] data) { }
        public void Render(string html) { }
        public void Render(string html, string uri, string contentType) { }
        public void ExecuteScript(string script) { }

        public event NodeEventHandler KeyDown, KeyPress, KeyUp;
        public event NodeEventHandler MouseClick, MouseDoubleClick, MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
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
    }
}

// Stand-in for a browser engine, which this machine lacks: Mono's WebBrowser control loads this
// class from mono-webkit.dll when MONO_BROWSER_ENGINE=webkit. It keeps the history, fetches each
// page with System.Net.WebRequest and raises the events that the control turns into Navigating,
// Navigated, ProgressChanged and DocumentCompleted. It draws nothing. It is C#, not Visual Basic,
// because Visual Basic cannot declare IWebBrowser's CreateNewWindow event, whose delegate returns
// a value.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Threading;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

#pragma warning disable 67 // events of the interface that this engine never raises

namespace Mono.WebKit
{
   public class WebBrowser : IWebBrowser, INavigation
   {
      readonly List<string> history = new List<string>();
      int position = -1;
      string current;
      readonly IDocument document;

      public WebBrowser()
      {
         document = (IDocument)new DocumentProxy(this).GetTransparentProxy();
      }

      public bool Load(IntPtr handle, int width, int height) { return true; }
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
      public bool Initialized { get { return true; } }
      public IWindow Window { get { return null; } }
      public IDocument Document { get { return document; } }
      public bool Offline { get; set; }
      public INavigation Navigation { get { return this; } }

      public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick,
         MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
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

      public bool CanGoBack { get { return position > 0; } }
      public bool CanGoForward { get { return position < history.Count - 1; } }
      public int HistoryCount { get { return history.Count; } }
      public bool Back() { return MoveTo(position - 1); }
      public bool Forward() { return MoveTo(position + 1); }
      public void Home() { Go("about:blank"); }
      public void Reload() { Reload(ReloadOption.None); }
      public void Reload(ReloadOption option) { MoveTo(position); }
      public void Stop() { }
      public void Go(int index) { MoveTo(index); }
      public void Go(int index, bool relative) { MoveTo(relative ? position + index : index); }
      public void Go(string url) { Go(url, LoadFlags.None); }

      public void Go(string url, LoadFlags flags)
      {
         Uri uri;
         if (url == "")
            url = "about:blank";
         // An address with no scheme is taken as a web address, as www.google.com is.
         if (!Uri.TryCreate(url, UriKind.Absolute, out uri) && !Uri.TryCreate("http://" + url, UriKind.Absolute, out uri))
            return;
         history.RemoveRange(position + 1, history.Count - position - 1);
         history.Add(uri.AbsoluteUri);
         MoveTo(history.Count - 1);
      }

      bool MoveTo(int index)
      {
         if (index < 0 || index >= history.Count)
            return false;
         position = index;
         string url = history[index];
         // The page loads after the caller returns, as it does in a real engine.
         SynchronizationContext context = SynchronizationContext.Current;
         if (context == null)
            LoadPage(url);
         else
            context.Post(delegate { LoadPage(url); }, null);
         return true;
      }

      void LoadPage(string url)
      {
         if (LoadStarted != null)
            LoadStarted(this, new LoadStartedEventArgs(url, ""));
         current = url;
         if (LoadCommited != null)
            LoadCommited(this, new LoadCommitedEventArgs(url));
         if (url != "about:blank")
            Fetch(url);
         if (LoadFinished != null)
            LoadFinished(this, new LoadFinishedEventArgs(url));
      }

      void Fetch(string url)
      {
         try {
            using (WebResponse response = WebRequest.Create(url).GetResponse())
            using (Stream stream = response.GetResponseStream()) {
               byte[] buffer = new byte[8192];
               int read, total = 0;
               while ((read = stream.Read(buffer, 0, buffer.Length)) > 0) {
                  total += read;
                  if (ProgressChanged != null)
                     ProgressChanged(this, new ProgressChangedEventArgs(total, response.ContentLength < 0 ? total : (int)response.ContentLength));
               }
            }
         } catch (System.Exception e) when (e is WebException || e is IOException || e is NotSupportedException) {
            // The page is left empty, as a browser shows its error page in its place; a fault of
            // the window's own event handlers is not caught here.
            Console.Error.WriteLine("{0}: {1}", url, e.Message);
         }
      }

      // The control reads only Url of the document; every other member answers null.
      class DocumentProxy : RealProxy
      {
         readonly WebBrowser browser;

         public DocumentProxy(WebBrowser browser) : base(typeof(IDocument))
         {
            this.browser = browser;
         }

         public override IMessage Invoke(IMessage message)
         {
            IMethodCallMessage call = (IMethodCallMessage)message;
            return new ReturnMessage(call.MethodName == "get_Url" ? browser.current : null, null, 0, call.LogicalCallContext, call);
         }
      }
   }
}

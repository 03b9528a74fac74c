// Stand-in for the Internet Explorer web browser ActiveX control (AxSHDocVw.AxWebBrowser), which this
// machine lacks. It derives from Control, as Mono's AxHost cannot be shown. It is no renderer: it fetches the
// address with the framework (http, https, file, about:blank) and shows the page's text in a read-only box,
// with no layout, pictures or scripts. LocationName is the page's <title>. The home page is the "HomePage"
// setting (appSettings) in the program's .config; about:blank when unset or empty.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Configuration;
using System.IO;
using System.Net;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : Control, ISupportInitialize
    {
        private readonly TextBox page = new TextBox();
        private readonly WindowsFormsSynchronizationContext ui = new WindowsFormsSynchronizationContext();
        private readonly List<string> history = new List<string>();
        private int current = -1;
        // Counts the loads, so a page that arrives after Stop or after a newer load is dropped.
        private int loads;
        private WebRequest request;

        public AxWebBrowser()
        {
            page.Multiline = true;
            page.ReadOnly = true;
            page.ScrollBars = ScrollBars.Both;
            page.Dock = DockStyle.Fill;
            Controls.Add(page);
            LocationURL = "";
            LocationName = "";
        }

        /// <summary>The saved control state of the designer; ignored.</summary>
        public AxHost.State OcxState
        {
            get { return null; }
            set { }
        }

        public ContainerControl ContainingControl { get; set; }

        public bool Busy { get; private set; }

        public string LocationURL { get; private set; }

        public string LocationName { get; private set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>Opens the address as a new page of the history; the other arguments are not used.</summary>
        public void Navigate(string URL, ref object Flags, ref object TargetFrameName, ref object PostData, ref object Headers)
        {
            history.RemoveRange(current + 1, history.Count - current - 1);
            history.Add(URL);
            current = history.Count - 1;
            Open(URL);
        }

        /// <summary>Opens the HomePage setting.</summary>
        public void GoHome()
        {
            string home = ConfigurationManager.AppSettings["HomePage"];
            object missing = Type.Missing;
            Navigate(string.IsNullOrEmpty(home) ? "about:blank" : home, ref missing, ref missing, ref missing, ref missing);
        }

        public void GoBack()
        {
            if (current <= 0)
                throw new COMException("没有可后退的网页。", unchecked((int)0x80004005));
            Open(history[--current]);
        }

        public void GoForward()
        {
            if (current >= history.Count - 1)
                throw new COMException("没有可前进的网页。", unchecked((int)0x80004005));
            Open(history[++current]);
        }

        public void Stop()
        {
            loads++;
            WebRequest pending = request;
            if (pending != null)
                pending.Abort();
            Busy = false;
        }

        /// <summary>Loads the current page again.</summary>
        public void CtlRefresh()
        {
            if (current >= 0)
                Open(history[current]);
        }

        /// <summary>Starts loading on a worker thread; the page is shown on this control's thread.</summary>
        private void Open(string url)
        {
            Stop();
            int load = loads;
            Uri uri;
            // An address without a scheme, such as www.example.org or localhost:8080/, is taken as http.
            if (!Uri.TryCreate(url, UriKind.Absolute, out uri) || !Regex.IsMatch(uri.Scheme, "^(https?|file|about)$"))
                Uri.TryCreate("http://" + url, UriKind.Absolute, out uri);
            LocationURL = uri == null ? url : uri.AbsoluteUri;
            LocationName = LocationURL;
            Busy = true;
            ThreadPool.QueueUserWorkItem(delegate
            {
                string html;
                try
                {
                    html = Fetch(uri);
                }
                catch (Exception ex)
                {
                    html = "无法显示此网页。\n" + ex.Message;
                }
                ui.Post(delegate
                {
                    if (load == loads)
                        Show(html);
                }, null);
            });
        }

        private string Fetch(Uri uri)
        {
            if (uri == null)
                throw new UriFormatException();
            if (uri.Scheme == "about")
                return "";
            WebRequest fetch = WebRequest.Create(uri);
            request = fetch;
            using (WebResponse response = fetch.GetResponse())
            using (Stream stream = response.GetResponseStream())
            {
                MemoryStream bytes = new MemoryStream();
                stream.CopyTo(bytes);
                // The charset comes from the Content-Type header, else from the page's own meta tag, else UTF-8.
                string head = Encoding.ASCII.GetString(bytes.ToArray(), 0, (int)Math.Min(bytes.Length, 1024));
                Match charset = Regex.Match(response.ContentType + " " + head, @"charset=[""']?([\w-]+)", RegexOptions.IgnoreCase);
                Encoding encoding = Encoding.UTF8;
                if (charset.Success)
                {
                    try
                    {
                        encoding = Encoding.GetEncoding(charset.Groups[1].Value);
                    }
                    catch (ArgumentException)
                    {
                    }
                }
                return encoding.GetString(bytes.ToArray());
            }
        }

        private void Show(string html)
        {
            Match title = Regex.Match(html, @"<title[^>]*>(.*?)</title", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            string name = WebUtility.HtmlDecode(title.Groups[1].Value).Trim();
            if (name.Length > 0)
                LocationName = name;
            string text = Regex.Replace(html, @"<(head|script|style)\b.*?</\1\s*>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            if (text.TrimStart().StartsWith("<"))
            {
                text = Regex.Replace(text, @"\s+", " ");
                text = Regex.Replace(text, @"<(br|p|div|li|tr|h\d)\b[^>]*>", "\n", RegexOptions.IgnoreCase);
                text = Regex.Replace(text, "<[^>]*>", "");
            }
            text = Regex.Replace(WebUtility.HtmlDecode(text), @"[ \t]*\n\s*", "\r\n").Trim();
            page.Text = text;
            Busy = false;
        }

        protected override void Dispose(bool disposing)
        {
            // A page still on its way is dropped; the context stays, as the worker may still post to it.
            if (disposing)
                Stop();
            base.Dispose(disposing);
        }
    }
}

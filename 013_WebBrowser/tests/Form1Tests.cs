/*
 * Tests the browser form WebBrowser.Form1 against a small HTTP site that runs inside the test.
 * Serve starts once, when the class is first used, on the scheme, host and port of the HomePage
 * setting. A background thread answers every path with a page that names the path and carries a
 * running count, so any two loads give different text. WaitForPage pumps messages until
 * AxWebBrowser1 is no longer busy, and CloseDialog and ClickToolBar act on modal boxes and toolbar
 * buttons. The tests cover the address box, Go button, list and Open menu, back and forward, home
 * and blank pages, and refresh and stop.
 */
using System;
using System.Configuration;
using System.Diagnostics;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Xunit;

public class Form1Tests
{
    // Pages served from this test on 127.0.0.1: "Page /x" as title, "Text of /x n" as text, n counting the loads;
    // /slow answers after three seconds. The site is that of the HomePage setting in the tests' App.config, /home.
    private static readonly string Site = Serve();
    private static int hits;

    private static string Serve()
    {
        string site = new Uri(ConfigurationManager.AppSettings["HomePage"]).GetLeftPart(UriPartial.Authority) + "/";
        HttpListener listener = new HttpListener();
        listener.Prefixes.Add(site);
        listener.Start();
        // A background thread, so the endless loop does not keep the test process alive.
        new Thread(() =>
        {
            while (true)
            {
                HttpListenerContext context = listener.GetContext();
                string path = context.Request.Url.AbsolutePath;
                // The delay keeps a load busy long enough to watch the status bar and stop the
                // load.
                if (path == "/slow")
                    Thread.Sleep(3000);
                // The count is shared by every test in the class and rises on each request, so a
                // refresh can be told apart from the page before it.
                byte[] page = Encoding.UTF8.GetBytes("<html><head><title>Page " + path + "</title></head><body><p>Text of " + path + " " + Interlocked.Increment(ref hits) + "</p></body></html>");
                context.Response.ContentType = "text/html; charset=utf-8";
                // Write failures, as when the browser aborts a /slow request, are ignored so the
                // loop goes on serving.
                try
                {
                    context.Response.OutputStream.Write(page, 0, page.Length);
                    context.Response.Close();
                }
                catch (Exception)
                {
                }
            }
        }) { IsBackground = true }.Start();
        return site;
    }

    // Runs the form's events until the page is in and the timer has written the title and status bar.
    private static void WaitForPage(WebBrowser.Form1 form)
    {
        Stopwatch watch = Stopwatch.StartNew();
        // Busy clears when the page is shown or the load is stopped. The 10-second cap keeps a
        // hung load from hanging the test.
        while (form.AxWebBrowser1.Busy && watch.ElapsedMilliseconds < 10000)
            Application.DoEvents();
        Pump(300);
    }

    private static void Pump(int milliseconds)
    {
        Stopwatch watch = Stopwatch.StartNew();
        while (watch.ElapsedMilliseconds < milliseconds)
        {
            Application.DoEvents();
            Thread.Sleep(10);
        }
    }

    private static string PageText(WebBrowser.Form1 form)
    {
        // The browser's first child is the read-only text box that shows the page's text.
        return form.AxWebBrowser1.Controls[0].Text;
    }

    private static void AssertShows(WebBrowser.Form1 form, string path)
    {
        Assert.Equal("Page " + path, form.Text);
        // The status panel shows the title and the address. Substring(1) drops the path's leading
        // slash because Site already ends in one.
        Assert.Equal("Page " + path + " " + Site + path.Substring(1), form.StatusBar1.Panels[0].Text);
        Assert.StartsWith("Text of " + path, PageText(form));
    }

    private static void ClickToolBar(WebBrowser.Form1 form, ToolBarButton button)
    {
        // ToolBarButton has no PerformClick, so the toolbar's protected OnButtonClick raises
        // ButtonClick for the button.
        typeof(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic | BindingFlags.Instance)
            .Invoke(form.ToolBar1, new object[] { new ToolBarButtonClickEventArgs(button) });
    }

    // Runs the action, closes the message box it opens (typing the answer first, for an input box) and returns its text.
    private static string CloseDialog(Action action, string answer = null)
    {
        string text = null;
        System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 200 };
        timer.Tick += (s, e) =>
        {
            foreach (Form f in Application.OpenForms)
            {
                if (!f.Modal)
                    continue;
                // Stopped first, so only the first modal form found is handled.
                timer.Stop();
                if (answer == null)
                {
                    text = (string)f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f);
                    f.Close();
                }
                else
                {
                    // For an input box, the answer goes into every TextBox and the accept button
                    // is clicked. The returned text stays null in that case.
                    foreach (Control c in f.Controls)
                        if (c is TextBox)
                            c.Text = answer;
                    ((Button)f.AcceptButton).PerformClick();
                }
                break;
            }
        };
        timer.Start();
        action();
        return text;
    }

    [Fact]
    public void TheAddressBoxGoButtonListAndOpenMenuNavigate()
    {
        using (WebBrowser.Form1 form = new WebBrowser.Form1())
        {
            form.Show();
            WaitForPage(form);
            form.ComboBox1.Text = Site + "a";
            // Enter is sent through Control.OnKeyPress on the combo box, as a key typed in the
            // address box would be.
            typeof(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(form.ComboBox1, new object[] { new KeyPressEventArgs('\r') });
            WaitForPage(form);
            AssertShows(form, "/a");
            form.ComboBox1.Text = Site + "b";
            form.Button1.PerformClick();
            WaitForPage(form);
            AssertShows(form, "/b");
            // The Open menu asks for an address in an input box, and the answer loads /c.
            CloseDialog(() => form.MenuItem2.PerformClick(), Site + "c");
            WaitForPage(form);
            AssertShows(form, "/c");
            // Choosing an entry of the combo's list navigates, so /b must already be among its
            // items.
            form.ComboBox1.SelectedIndex = form.ComboBox1.Items.IndexOf(Site + "b");
            WaitForPage(form);
            AssertShows(form, "/b");
        }
    }

    [Fact]
    public void BackAndForwardGoThroughTheHistoryAndTellWhenThereIsNoPage()
    {
        using (WebBrowser.Form1 form = new WebBrowser.Form1())
        {
            form.Show();
            WaitForPage(form);
            form.ComboBox1.Text = Site + "a";
            form.Button1.PerformClick();
            WaitForPage(form);
            // After MenuItem6 the home page shows, one step back. ToolBarButton1 then finds no
            // earlier page, and the message box shows the text of the exception that GoBack
            // throws.
            form.MenuItem6.PerformClick();
            WaitForPage(form);
            AssertShows(form, "/home");
            Assert.Equal("没有可后退的网页。", CloseDialog(() => ClickToolBar(form, form.ToolBarButton1)));
            // ToolBarButton2 goes forward to /a. After that MenuItem7 finds no later page.
            ClickToolBar(form, form.ToolBarButton2);
            WaitForPage(form);
            AssertShows(form, "/a");
            Assert.Equal("没有可前进的网页。", CloseDialog(() => form.MenuItem7.PerformClick()));
            ClickToolBar(form, form.ToolBarButton1);
            WaitForPage(form);
            AssertShows(form, "/home");
        }
    }

    [Fact]
    public void StartGoesHomeAndHomeAndBlankPageOpenTheirPages()
    {
        using (WebBrowser.Form1 form = new WebBrowser.Form1())
        {
            form.Show();
            WaitForPage(form);
            AssertShows(form, "/home");
            // At start the address box is filled with the home page address.
            Assert.Equal(Site + "home", form.ComboBox1.Text);
            form.MenuItem9.PerformClick();
            WaitForPage(form);
            // A blank page has no title, so the form shows its address, which is what LocationName
            // falls back to.
            Assert.Equal("about:blank", form.Text);
            Assert.Equal("", PageText(form));
            ClickToolBar(form, form.ToolBarButton5);
            WaitForPage(form);
            AssertShows(form, "/home");
            form.MenuItem9.PerformClick();
            WaitForPage(form);
            form.MenuItem8.PerformClick();
            WaitForPage(form);
            AssertShows(form, "/home");
            Assert.Equal("请按F1查看帮助文件", CloseDialog(() => ClickToolBar(form, form.ToolBarButton6)));
        }
    }

    [Fact]
    public void RefreshLoadsThePageAgainAndStopEndsALoad()
    {
        using (WebBrowser.Form1 form = new WebBrowser.Form1())
        {
            form.Show();
            WaitForPage(form);
            string first = PageText(form);
            form.MenuItem11.PerformClick();
            WaitForPage(form);
            string second = PageText(form);
            ClickToolBar(form, form.ToolBarButton4);
            WaitForPage(form);
            // Three different texts show that both MenuItem11 and ToolBarButton4 fetched the page
            // again from the server.
            Assert.Equal(3, new[] { first, second, PageText(form) }.Distinct().Count());
            AssertShows(form, "/home");
            form.ComboBox1.Text = Site + "slow";
            form.Button1.PerformClick();
            // /slow answers after three seconds, so after 300 ms the load is still under way and
            // the status bar shows the loading text.
            Pump(300);
            Assert.Equal("正在打开...", form.StatusBar1.Panels[0].Text);
            // Stopping bumps the browser's load count, so the late /slow page is dropped and the
            // home page text stays.
            ClickToolBar(form, form.ToolBarButton3);
            Pump(300);
            Assert.False(form.AxWebBrowser1.Busy);
            Assert.StartsWith("Text of /home", PageText(form));
            form.MenuItem8.PerformClick();
            // MenuItem10, called right after a load starts, clears Busy at once without any
            // pumping.
            form.MenuItem10.PerformClick();
            Assert.False(form.AxWebBrowser1.Busy);
        }
    }
}

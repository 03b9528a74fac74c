/*
 * Drives the clock, alarm and stopwatch form Form1 through its public controls, calling its
 * protected On... methods and private members by reflection. Raise fires handlers directly, so
 * ticks and clicks are exact and do not wait on real timers. ClickAndCloseMessage uses a UI timer
 * to read and close the modal message box that a click opens. AlarmNow arms the alarm for the
 * current minute and collects what the agent wrote to standard output. The tests cover the tray
 * icon and clock hands, speaking only on a matching day, weekday names, wrap-around of the up-down
 * boxes, and the stopwatch's digits, buttons and keys.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using TimeManager;
using Xunit;

public class TimeManagerTests
{
    // Raises a control's event the way Windows Forms does, through its protected On... method.
    private static void Raise(object control, string method, EventArgs e)
    {
        Type type = control.GetType();
        // Climbs from the runtime type towards its base types until a non-public instance method
        // with that name, taking exactly e's runtime type, is found.
        while (type.GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { e.GetType() }, null) == null)
            type = type.BaseType;
        type.GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });
    }

    // Closes the message box the form opens and keeps its text.
    private static string ClickAndCloseMessage(Button button)
    {
        string text = null;
        // The timer has to be running before the click, because the modal box blocks PerformClick
        // until it is closed. Its ticks run inside the box's message loop.
        var timer = new Timer { Interval = 200 };
        timer.Tick += (s, e) =>
        {
            foreach (Form f in Application.OpenForms)
                if (f.Modal)
                {
                    // The text is read from the modal form's private msgbox_text field, before
                    // Close disposes the form.
                    text = (string)f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f);
                    f.Close();
                    // Stopping here keeps later ticks from closing some other modal form.
                    timer.Stop();
                    break;
                }
        };
        timer.Start();
        button.PerformClick();
        // If the click opens no modal form, PerformClick returns at once and null comes back.
        return text;
    }

    // Arms the alarm for this minute with the chosen kind of date, lets Timer2 tick for half a second, then once more as on
    // the next day, and returns what the agent said.
    private static string AlarmNow(Action<Form1> chooseDate)
    {
        // Near a minute's end the test waits until the next minute, so the hour and minute it sets
        // still hold while Timer2 is watched. For example, at 12:00:57 it sleeps until about
        // 12:01:03.
        if (DateTime.Now.Second >= 55)
            System.Threading.Thread.Sleep(6000);
        var said = new StringWriter();
        TextWriter stdout = Console.Out;
        // The agent writes each spoken line to standard output, so redirecting Console captures
        // every time the alarm speaks.
        Console.SetOut(said);
        try
        {
            using (var form = new Form1())
            {
                form.Show();
                form.TabControl1.SelectedTab = form.TabPage2;
                chooseDate(form);
                form.NumericUpDown1.Value = DateTime.Now.Hour;
                form.NumericUpDown2.Value = DateTime.Now.Minute;
                form.ComboAlarmTxt.Text = "wake up, it is test time";
                Assert.Equal("闹铃已设定", ClickAndCloseMessage(form.BtOK));
                // Pumps messages for half a second, so Timer2 ticks in real time and can match the
                // current minute.
                for (DateTime end = DateTime.Now.AddMilliseconds(500); DateTime.Now < end; )
                    Application.DoEvents();
                // The clock goes on, and so does the alarm's own timer, for the next day.
                Assert.True(form.Timer1.Enabled && form.Timer2.Enabled);
                // Calling OnTick directly adds one more check. In no-date mode it speaks again,
                // which is why that test expects the line twice.
                Raise(form.Timer2, "OnTick", EventArgs.Empty);
            }
        }
        finally
        {
            // Restored in finally, so a failed assert does not leave Console redirected for later
            // tests.
            Console.SetOut(stdout);
        }
        return said.ToString();
    }

    [Fact]
    public void StartShowsTheTrayIconAndTheClockFollowsTheTime()
    {
        using (var form = new Form1())
        {
            form.Show();
            Application.DoEvents();
            Assert.True(form.NotifyIcon1.Visible && form.NotifyIcon1.Icon != null);
            DateTime now;
            // Ticks again if the second changed during the tick, so the drawn time and now fall in
            // the same second. For example, a tick from 10:00:59.998 to 10:01:00.001 runs once
            // more.
            do
            {
                now = DateTime.Now;
                Raise(form.Timer1, "OnTick", EventArgs.Empty);
            } while (DateTime.Now.Second != now.Second);
            // The form's title holds the time as text, and it must lag now by 0 to 2 seconds.
            Assert.InRange((now - DateTime.Parse(form.Text)).TotalSeconds, 0, 2);
            // The minute hand, 35 of the dial's 70 pixels long, covers the point 30 pixels out at its angle.
            var shot = new Bitmap(form.Pbclock.Width, form.Pbclock.Height);
            using (Graphics g = Graphics.FromImage(shot))
                g.CopyFromScreen(form.Pbclock.PointToScreen(Point.Empty), Point.Empty, shot.Size);
            // Minutes plus fractions of a minute times π/30 gives 6° per minute. Subtracting π/2
            // makes 0 point up from the centre (100,70). At 15:00 the angle is 0 and the point is
            // (130,70).
            double angle = (now.Minute + now.Second / 60.0) * Math.PI / 30 - Math.PI / 2;
            Color hand = shot.GetPixel((int)Math.Round(100 + 30 * Math.Cos(angle)), (int)Math.Round(70 + 30 * Math.Sin(angle)));
            Assert.NotEqual(Color.Blue.ToArgb(), hand.ToArgb());
            // So does the second hand, 49 pixels long, 40 pixels out.
            angle = now.Second * Math.PI / 30 - Math.PI / 2;
            hand = shot.GetPixel((int)Math.Round(100 + 40 * Math.Cos(angle)), (int)Math.Round(70 + 40 * Math.Sin(angle)));
            Assert.NotEqual(Color.Blue.ToArgb(), hand.ToArgb());
        }
    }

    [Fact]
    public void AlarmSpeaksTheTextAtTheSetTimeForNoDateTheDateAndTheWeekday()
    {
        // Once in the half second, once more on the next day's tick.
        string line = "BIRDIE: wake up, it is test time" + Environment.NewLine;
        Assert.Equal(line + line, AlarmNow(f => f.RBtNo.Checked = true));
        Assert.Contains("BIRDIE: wake up", AlarmNow(f => f.RBtDate.Checked = true));
        // The weekday name comes from the form's own private EngWeektoChina, so the combo text
        // matches what the form compares against.
        string today = (string)typeof(Form1).GetMethod("EngWeektoChina", BindingFlags.NonPublic | BindingFlags.Instance)
            .Invoke(new Form1(), new object[] { DateTime.Now.DayOfWeek.ToString() });
        Assert.Contains("BIRDIE: wake up", AlarmNow(f => { f.RBtWeek.Checked = true; f.ComboWeek.Text = today; }));
    }

    [Fact]
    public void AlarmStaysSilentOnAnotherWeekdayOrDate()
    {
        string[] names = { "星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六" };
        // The array follows DayOfWeek order with Sunday as 0, so +1 mod 7 takes Saturday (6) to
        // Sunday (0).
        string tomorrow = names[((int)DateTime.Now.DayOfWeek + 1) % 7];
        // An empty capture means the agent never spoke.
        Assert.Equal("", AlarmNow(f => { f.RBtWeek.Checked = true; f.ComboWeek.Text = tomorrow; }));
        // ToShortDateString follows the current culture.
        Assert.Equal("", AlarmNow(f => { f.RBtDate.Checked = true; f.ComboDate.Text = DateTime.Now.AddDays(1).ToShortDateString(); }));
    }

    [Fact]
    public void WeekdayNamesMapToTheirChineseNames()
    {
        MethodInfo map = typeof(Form1).GetMethod("EngWeektoChina", BindingFlags.NonPublic | BindingFlags.Instance);
        using (var form = new Form1())
        {
            string[] english = { "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday" };
            string[] chinese = { "星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六" };
            for (int d = 0; d < 7; d++)
                Assert.Equal(chinese[d], map.Invoke(form, new object[] { english[d] }));
            // Lowercase "monday" gives null, so only these exact names map and any other text
            // yields null.
            Assert.Null(map.Invoke(form, new object[] { "monday" }));
        }
    }

    [Fact]
    public void UpDownBoxesWrapAroundWhenClickedAtTheirEnds()
    {
        using (var form = new Form1())
        {
            form.Show();
            // Clicking at the top value 23 wraps to 0, and clicking at 0 wraps back to 23. The
            // minute box wraps in the same way between 59 and 0, and a click in between, at 30,
            // changes nothing.
            form.NumericUpDown1.Value = 23;
            Raise(form.NumericUpDown1, "OnClick", EventArgs.Empty);
            Assert.Equal("0", form.NumericUpDown1.Text);
            Raise(form.NumericUpDown1, "OnClick", EventArgs.Empty);
            Assert.Equal("23", form.NumericUpDown1.Text);
            form.NumericUpDown2.Value = 59;
            Raise(form.NumericUpDown2, "OnClick", EventArgs.Empty);
            Assert.Equal("0", form.NumericUpDown2.Text);
            Raise(form.NumericUpDown2, "OnClick", EventArgs.Empty);
            Assert.Equal("59", form.NumericUpDown2.Text);
            form.NumericUpDown2.Value = 30;
            Raise(form.NumericUpDown2, "OnClick", EventArgs.Empty);
            Assert.Equal("30", form.NumericUpDown2.Text);
        }
    }

    // True when the box shows the digit picture n.bmp from the program's folder.
    private static bool Shows(PictureBox box, int n)
    {
        // The comparison covers the bitmap file's size only. ToArgb compares the colour values,
        // because Color equality also compares how a colour was made.
        using (var digit = new Bitmap(Path.Combine(Application.StartupPath, n + ".bmp")))
        {
            var shown = (Bitmap)box.Image;
            for (int x = 0; x < digit.Width; x++)
                for (int y = 0; y < digit.Height; y++)
                    if (shown.GetPixel(x, y).ToArgb() != digit.GetPixel(x, y).ToArgb())
                        return false;
            return true;
        }
    }

    [Fact]
    public void StopwatchCarriesThroughItsFourDigitsAndResets()
    {
        using (var form = new Form1())
        {
            form.Show();
            form.TabControl1.SelectedTab = form.TabPage3;
            // After Stop, Timer3 is raised by hand, so the count is exact and does not depend on
            // real time.
            form.BtStart.PerformClick();
            Assert.True(form.Timer3.Enabled);
            form.BtStop.PerformClick();
            Assert.False(form.Timer3.Enabled);
            for (int tick = 1; tick <= 10000; tick++)
            {
                Raise(form.Timer3, "OnTick", EventArgs.Empty);
                // PictureBox1 is the rightmost digit, then PictureBox5, PictureBox3 and
                // PictureBox4 leftwards, as the carries checked here show.
                if (tick == 1) Assert.True(Shows(form.PictureBox1, 1));
                if (tick == 10) Assert.True(Shows(form.PictureBox1, 0) && Shows(form.PictureBox5, 1));
                // Each digit counts 0 to 9 and carries every ten: 1.00 after 100 ticks, 10.00 after 1000.
                if (tick == 100) Assert.True(Shows(form.PictureBox3, 1) && Shows(form.PictureBox5, 0));
                if (tick == 1000) Assert.True(Shows(form.PictureBox4, 1) && Shows(form.PictureBox3, 0) && Shows(form.PictureBox5, 0));
            }
            // The tenth carry of the leftmost digit wraps it to 0.
            Assert.True(Shows(form.PictureBox4, 0) && Shows(form.PictureBox3, 0));
            form.BtStart.PerformClick();
            form.BtReset.PerformClick();
            // The reset stops the stopwatch and leaves the clock running.
            Assert.True(form.Timer1.Enabled && !form.Timer3.Enabled);
            Assert.True(Shows(form.PictureBox1, 0) && Shows(form.PictureBox3, 0) && Shows(form.PictureBox4, 0) && Shows(form.PictureBox5, 0));
            // One tick after the reset shows 1 on the rightmost digit, so counting starts again
            // from zero.
            Raise(form.Timer3, "OnTick", EventArgs.Empty);
            Assert.True(Shows(form.PictureBox1, 1) && Shows(form.PictureBox5, 0));
        }
    }

    [Fact]
    public void EnterSpaceAndEscapeStartStopAndResetTheStopwatch()
    {
        using (var form = new Form1())
        {
            form.Show();
            form.TabControl1.SelectedTab = form.TabPage3;
            // The keys are raised on the form itself: Enter starts Timer3, space stops it and
            // Escape resets the digits after two ticks.
            Raise(form, "OnKeyPress", new KeyPressEventArgs('\r'));
            Assert.True(form.Timer3.Enabled);
            Raise(form, "OnKeyPress", new KeyPressEventArgs(' '));
            Assert.False(form.Timer3.Enabled);
            Raise(form.Timer3, "OnTick", EventArgs.Empty);
            Raise(form.Timer3, "OnTick", EventArgs.Empty);
            Raise(form, "OnKeyPress", new KeyPressEventArgs('\x1b'));
            Assert.True(Shows(form.PictureBox1, 0) && Shows(form.PictureBox5, 0));
        }
    }
}

/*
 * Runs a three-tab desktop utility: a calendar and date-time picker whose display options are set
 * through combo boxes and check boxes, an analog clock with an alarm that has an Agent ActiveX
 * character speak a chosen phrase, and a stopwatch that shows its count as bitmap digits.
 * InitializeComponent builds every control, and the property setters attach the control event
 * handlers as each control is assigned. Form1_Load then fills the option lists and selects their
 * first entries, which applies those settings through the handlers. Timer1 runs from start-up and
 * draws the clock hands over the dial that Pbclock_Paint draws. Timer2 starts only when OK is
 * pressed and checks the alarm settings. Timer3 starts from the start button or the Enter key,
 * advances digit counters held in fields, and loads the matching .bmp files from the startup
 * folder.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Drawing;

namespace TimeManager
{


    /// <summary>
    /// The form is the whole program: every handler below is one of its members, and shared state
    /// such as the stopwatch counters and the Agent load flag lives in its fields.
    /// </summary>
    public class Form1 : System.Windows.Forms.Form
    {

        /// <summary>
        /// STAThread puts the UI thread in a single-threaded apartment, which Windows Forms and the
        /// hosted Agent ActiveX control both need.
        /// </summary>
        [STAThread]
        public static void Main()
        {
            // Application.Run shows the form and pumps messages until the form is closed or
            // disposed, and the program ends with it.
            Application.Run(new Form1());
        }

        /// <summary>
        /// Form-level handlers are attached here. Control handlers are attached by the property
        /// setters when InitializeComponent assigns each control.
        /// </summary>
        public Form1()
        {
            // InitializeComponent sets KeyPreview to true, so this handler sees key presses before
            // the focused child control does.
            KeyPress += new KeyPressEventHandler(Form1_KeyPress);
            // Load fires after InitializeComponent has run, when the form is about to be shown, so
            // Form1_Load can rely on every control existing.
            Load += new EventHandler(Form1_Load);
            flag = false;
            // hundredths counts Timer3 ticks since the last carry, from 0 to 9; Timer3_Tick sets
            // it back to 0 when it reaches 10.
            hundredths = 0;
            // tenths and seconds start at 1 while hundredths and tenSeconds start at 0, which is the
            // starting state Timer3_Tick expects; BtReset_Click restores the same values.
            tenths = 1;
            seconds = 1;
            // tenSeconds is incremented before its image is loaded, so starting it at 0 makes its
            // first shown value 1.
            tenSeconds = 0;

            //This call is required by the Windows Form Designer.
            InitializeComponent();
        }

        private bool flag;
        /// <summary>
        /// Set only after the Load call returns, so if loading the character throws, the next alarm
        /// tries the load again.
        /// </summary>
        private bool BirdieLoaded;
        /// <summary>
        /// Holds the most recently loaded digit bitmap. Timer3_Tick and BtReset_Click reuse this
        /// one field, and each PictureBox keeps its own reference once assigned.
        /// </summary>
        private System.Drawing.Bitmap digitImage;
        /// <summary>
        /// Counter for the rightmost stopwatch digit; it advances on every Timer3 tick.
        /// </summary>
        private int hundredths;
        /// <summary>
        /// Holds the value the second digit will show at the next carry, not the value already on
        /// screen.
        /// </summary>
        private int tenths;
        /// <summary>
        /// Third digit counter, which follows the same show-then-advance scheme as tenths.
        /// </summary>
        private int seconds;
        /// <summary>
        /// Leftmost digit counter, 0 to 9, holding the value already on screen.
        /// </summary>
        private int tenSeconds;
        /// <summary>
        /// Each of these holds the file name last loaded for one box, such as "3.bmp": PictureBox1,
        /// PictureBox5, PictureBox3 and PictureBox4 in turn.
        /// </summary>
        private string DigitalFileName1;
        private string DigitalFileName2;
        private string DigitalFileName3;
        private string DigitalFileName4;
        /// <summary>
        /// Container that owns the three timers and the tray icon created in InitializeComponent,
        /// so disposing it disposes them.
        /// </summary>
        private System.ComponentModel.IContainer components;

        //Form overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing)
        {
            // Managed components such as the three timers are disposed only on an explicit Dispose.
            // They belong to the components container created in InitializeComponent; the tray icon
            // is disposed here too, as Mono does not add it to that container.
            if (disposing)
            {
                // Disposing the tray icon removes it from the notification area.
                NotifyIcon1.Dispose();
                // components is null only if InitializeComponent never ran.
                if (components != null)
                {
                    components.Dispose();
                }
            }
            // The base call runs whether or not disposing is true, so the form's own resources are
            // always handed to Form for release.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Each control sits in a private backing field behind a property like this. Setters for
        /// controls that have handlers first detach the handler from the old instance and then
        /// attach it to the new one, so reassigning a control moves its handler with it. The empty
        /// blocks belong to controls that have no handler. Synchronized locks the form instance
        /// while a setter runs.
        /// </summary>
        internal virtual System.Windows.Forms.TabControl TabControl1
        {
            get
            {
                return _TabControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_TabControl1 != null)
                {
                }

                _TabControl1 = value;
                if (_TabControl1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.TabControl _TabControl1;

        internal virtual System.Windows.Forms.TabPage TabPage1
        {
            get
            {
                return _TabPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_TabPage1 != null)
                {
                }

                _TabPage1 = value;
                if (_TabPage1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.TabPage _TabPage1;

        internal virtual System.Windows.Forms.TabPage TabPage2
        {
            get
            {
                return _TabPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_TabPage2 != null)
                {
                }

                _TabPage2 = value;
                if (_TabPage2 != null)
                {
                }
            }
        }
        private System.Windows.Forms.TabPage _TabPage2;

        internal virtual System.Windows.Forms.TabPage TabPage3
        {
            get
            {
                return _TabPage3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_TabPage3 != null)
                {
                }

                _TabPage3 = value;
                if (_TabPage3 != null)
                {
                }
            }
        }
        private System.Windows.Forms.TabPage _TabPage3;

        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox1 != null)
                {
                }

                _GroupBox1 = value;
                if (_GroupBox1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox1;

        internal virtual System.Windows.Forms.GroupBox GroupBox2
        {
            get
            {
                return _GroupBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox2 != null)
                {
                }

                _GroupBox2 = value;
                if (_GroupBox2 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox2;

        /// <summary>
        /// InitializeComponent enables this timer with the default 100 ms interval, so Timer1_Tick
        /// redraws the clock about ten times a second from start-up.
        /// </summary>
        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                return _Timer1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Timer1 != null)
                    _Timer1.Tick -= Timer1_Tick;
                _Timer1 = value;
                if (_Timer1 != null)
                    _Timer1.Tick += Timer1_Tick;
            }
        }
        private System.Windows.Forms.Timer _Timer1;

        internal virtual System.Windows.Forms.GroupBox GroupBox4
        {
            get
            {
                return _GroupBox4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox4 != null)
                {
                }

                _GroupBox4 = value;
                if (_GroupBox4 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox4;

        /// <summary>
        /// Each of the three check boxes mirrors one MonthCalendar1 display flag.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox CheckBox3
        {
            get
            {
                return _CheckBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_CheckBox3 != null)
                    _CheckBox3.CheckStateChanged -= CheckBox3_CheckStateChanged;
                _CheckBox3 = value;
                if (_CheckBox3 != null)
                    _CheckBox3.CheckStateChanged += CheckBox3_CheckStateChanged;
            }
        }
        private System.Windows.Forms.CheckBox _CheckBox3;

        internal virtual System.Windows.Forms.CheckBox CheckBox2
        {
            get
            {
                return _CheckBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_CheckBox2 != null)
                    _CheckBox2.CheckStateChanged -= CheckBox2_CheckStateChanged;
                _CheckBox2 = value;
                if (_CheckBox2 != null)
                    _CheckBox2.CheckStateChanged += CheckBox2_CheckStateChanged;
            }
        }
        private System.Windows.Forms.CheckBox _CheckBox2;

        internal virtual System.Windows.Forms.CheckBox CheckBox1
        {
            get
            {
                return _CheckBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_CheckBox1 != null)
                    _CheckBox1.CheckStateChanged -= CheckBox1_CheckStateChanged;
                _CheckBox1 = value;
                if (_CheckBox1 != null)
                    _CheckBox1.CheckStateChanged += CheckBox1_CheckStateChanged;
            }
        }
        private System.Windows.Forms.CheckBox _CheckBox1;

        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return _Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Label3 != null)
                {
                }

                _Label3 = value;
                if (_Label3 != null)
                {
                }
            }
        }
        private System.Windows.Forms.Label _Label3;

        internal virtual System.Windows.Forms.ComboBox ComboBox3
        {
            get
            {
                return _ComboBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboBox3 != null)
                    _ComboBox3.SelectedIndexChanged -= ComboBox3_SelectedIndexChanged;
                _ComboBox3 = value;
                if (_ComboBox3 != null)
                    _ComboBox3.SelectedIndexChanged += ComboBox3_SelectedIndexChanged;
            }
        }
        private System.Windows.Forms.ComboBox _ComboBox3;

        internal virtual System.Windows.Forms.MonthCalendar MonthCalendar1
        {
            get
            {
                return _MonthCalendar1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_MonthCalendar1 != null)
                {
                }

                _MonthCalendar1 = value;
                if (_MonthCalendar1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.MonthCalendar _MonthCalendar1;

        internal virtual System.Windows.Forms.GroupBox GroupBox3
        {
            get
            {
                return _GroupBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox3 != null)
                {
                }

                _GroupBox3 = value;
                if (_GroupBox3 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox3;

        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Label2 != null)
                {
                }

                _Label2 = value;
                if (_Label2 != null)
                {
                }
            }
        }
        private System.Windows.Forms.Label _Label2;

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Label1 != null)
                {
                }

                _Label1 = value;
                if (_Label1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.Label _Label1;

        /// <summary>
        /// The selected index of this box picks DateTimePicker1.Format. ComboBox2 toggles
        /// ShowUpDown, and ComboBox3 sets the calendar's first weekday.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox ComboBox1
        {
            get
            {
                return _ComboBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboBox1 != null)
                    _ComboBox1.SelectedIndexChanged -= ComboBox1_SelectedIndexChanged;
                _ComboBox1 = value;
                if (_ComboBox1 != null)
                    _ComboBox1.SelectedIndexChanged += ComboBox1_SelectedIndexChanged;
            }
        }
        private System.Windows.Forms.ComboBox _ComboBox1;

        internal virtual System.Windows.Forms.ComboBox ComboBox2
        {
            get
            {
                return _ComboBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboBox2 != null)
                    _ComboBox2.SelectedIndexChanged -= ComboBox2_SelectedIndexChanged;
                _ComboBox2 = value;
                if (_ComboBox2 != null)
                    _ComboBox2.SelectedIndexChanged += ComboBox2_SelectedIndexChanged;
            }
        }
        private System.Windows.Forms.ComboBox _ComboBox2;

        internal virtual System.Windows.Forms.DateTimePicker DateTimePicker1
        {
            get
            {
                return _DateTimePicker1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_DateTimePicker1 != null)
                {
                }

                _DateTimePicker1 = value;
                if (_DateTimePicker1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.DateTimePicker _DateTimePicker1;

        /// <summary>
        /// Shows the time of day at the moment an option changes; only the option handlers and
        /// Form1_Load write to it.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox TextBox1
        {
            get
            {
                return _TextBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_TextBox1 != null)
                {
                }

                _TextBox1 = value;
                if (_TextBox1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.TextBox _TextBox1;

        /// <summary>
        /// The three radio buttons choose which test Timer2_Tick applies. Their own handlers only
        /// enable or disable ComboDate and ComboWeek.
        /// </summary>
        internal virtual System.Windows.Forms.RadioButton RBtNo
        {
            get
            {
                return _RBtNo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_RBtNo != null)
                    _RBtNo.CheckedChanged -= RBtNo_CheckedChanged;
                _RBtNo = value;
                if (_RBtNo != null)
                    _RBtNo.CheckedChanged += RBtNo_CheckedChanged;
            }
        }
        private System.Windows.Forms.RadioButton _RBtNo;

        internal virtual System.Windows.Forms.RadioButton RBtDate
        {
            get
            {
                return _RBtDate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_RBtDate != null)
                    _RBtDate.CheckedChanged -= RBtDate_CheckedChanged;
                _RBtDate = value;
                if (_RBtDate != null)
                    _RBtDate.CheckedChanged += RBtDate_CheckedChanged;
            }
        }
        private System.Windows.Forms.RadioButton _RBtDate;

        /// <summary>
        /// Has no list items. The user types a date, which Timer2_Tick trims and compares with
        /// today's short date string.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox ComboDate
        {
            get
            {
                return _ComboDate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboDate != null)
                {
                }

                _ComboDate = value;
                if (_ComboDate != null)
                {
                }
            }
        }
        private System.Windows.Forms.ComboBox _ComboDate;

        internal virtual System.Windows.Forms.Button BtOK
        {
            get
            {
                return _BtOK;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_BtOK != null)
                    _BtOK.Click -= BtOK_Click;
                _BtOK = value;
                if (_BtOK != null)
                    _BtOK.Click += BtOK_Click;
            }
        }
        private System.Windows.Forms.Button _BtOK;

        internal virtual System.Windows.Forms.GroupBox GroupBox5
        {
            get
            {
                return _GroupBox5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox5 != null)
                {
                }

                _GroupBox5 = value;
                if (_GroupBox5 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox5;

        /// <summary>
        /// Alarm speaks whatever text this box holds, whether a listed phrase or anything typed,
        /// including empty text.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox ComboAlarmTxt
        {
            get
            {
                return _ComboAlarmTxt;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboAlarmTxt != null)
                {
                }

                _ComboAlarmTxt = value;
                if (_ComboAlarmTxt != null)
                {
                }
            }
        }
        private System.Windows.Forms.ComboBox _ComboAlarmTxt;

        internal virtual System.Windows.Forms.RadioButton RBtWeek
        {
            get
            {
                return _RBtWeek;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_RBtWeek != null)
                    _RBtWeek.CheckedChanged -= RBtWeek_CheckedChanged;
                _RBtWeek = value;
                if (_RBtWeek != null)
                    _RBtWeek.CheckedChanged += RBtWeek_CheckedChanged;
            }
        }
        private System.Windows.Forms.RadioButton _RBtWeek;

        internal virtual System.Windows.Forms.Button BtCancel
        {
            get
            {
                return _BtCancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_BtCancel != null)
                    _BtCancel.Click -= BtCancel_Click;
                _BtCancel = value;
                if (_BtCancel != null)
                    _BtCancel.Click += BtCancel_Click;
            }
        }
        private System.Windows.Forms.Button _BtCancel;

        /// <summary>
        /// Its items are the same weekday labels that EngWeektoChina returns, so a weekday alarm
        /// matches only when the text is spelled exactly as in that method.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox ComboWeek
        {
            get
            {
                return _ComboWeek;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_ComboWeek != null)
                {
                }

                _ComboWeek = value;
                if (_ComboWeek != null)
                {
                }
            }
        }
        private System.Windows.Forms.ComboBox _ComboWeek;

        internal virtual System.Windows.Forms.GroupBox GroupBox6
        {
            get
            {
                return _GroupBox6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox6 != null)
                {
                }

                _GroupBox6 = value;
                if (_GroupBox6 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox6;

        /// <summary>
        /// Stays idle until BtOK_Click enables it. Timer2_Tick switches its Interval between 100
        /// and 60000.
        /// </summary>
        internal virtual System.Windows.Forms.Timer Timer2
        {
            get
            {
                return _Timer2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Timer2 != null)
                    _Timer2.Tick -= Timer2_Tick;
                _Timer2 = value;
                if (_Timer2 != null)
                    _Timer2.Tick += Timer2_Tick;
            }
        }
        private System.Windows.Forms.Timer _Timer2;

        /// <summary>
        /// Hosted Agent ActiveX control whose saved state comes from the form's resources. Alarm
        /// uses its Characters collection to load the character and make it speak.
        /// </summary>
        internal virtual AxAgentObjects.AxAgent AxAgent1
        {
            get
            {
                return _AxAgent1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_AxAgent1 != null)
                {
                }

                _AxAgent1 = value;
                if (_AxAgent1 != null)
                {
                }
            }
        }
        private AxAgentObjects.AxAgent _AxAgent1;

        internal virtual System.Windows.Forms.GroupBox GroupBox7
        {
            get
            {
                return _GroupBox7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox7 != null)
                {
                }

                _GroupBox7 = value;
                if (_GroupBox7 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox7;

        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Label4 != null)
                {
                }

                _Label4 = value;
                if (_Label4 != null)
                {
                }
            }
        }
        private System.Windows.Forms.Label _Label4;

        internal virtual System.Windows.Forms.Label Label5
        {
            get
            {
                return _Label5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Label5 != null)
                {
                }

                _Label5 = value;
                if (_Label5 != null)
                {
                }
            }
        }
        private System.Windows.Forms.Label _Label5;

        /// <summary>
        /// Minute setting, limited to 0–59 in InitializeComponent, as NumericUpDown1 is limited to
        /// 0–23 for hours. Timer2_Tick compares their Text rather than their Value.
        /// </summary>
        internal virtual System.Windows.Forms.NumericUpDown NumericUpDown2
        {
            get
            {
                return _NumericUpDown2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_NumericUpDown2 != null)
                    _NumericUpDown2.Click -= NumericUpDown2_Click;
                _NumericUpDown2 = value;
                if (_NumericUpDown2 != null)
                    _NumericUpDown2.Click += NumericUpDown2_Click;
            }
        }
        private System.Windows.Forms.NumericUpDown _NumericUpDown2;

        internal virtual System.Windows.Forms.NumericUpDown NumericUpDown1
        {
            get
            {
                return _NumericUpDown1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_NumericUpDown1 != null)
                    _NumericUpDown1.Click -= NumericUpDown1_Click;
                _NumericUpDown1 = value;
                if (_NumericUpDown1 != null)
                    _NumericUpDown1.Click += NumericUpDown1_Click;
            }
        }
        private System.Windows.Forms.NumericUpDown _NumericUpDown1;

        internal virtual System.Windows.Forms.Button BtStop
        {
            get
            {
                return _BtStop;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_BtStop != null)
                    _BtStop.Click -= BtStop_Click;
                _BtStop = value;
                if (_BtStop != null)
                    _BtStop.Click += BtStop_Click;
            }
        }
        private System.Windows.Forms.Button _BtStop;

        internal virtual System.Windows.Forms.Button BtReset
        {
            get
            {
                return _BtReset;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_BtReset != null)
                    _BtReset.Click -= BtReset_Click;
                _BtReset = value;
                if (_BtReset != null)
                    _BtReset.Click += BtReset_Click;
            }
        }
        private System.Windows.Forms.Button _BtReset;

        internal virtual System.Windows.Forms.Button BtStart
        {
            get
            {
                return _BtStart;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_BtStart != null)
                    _BtStart.Click -= BtStart_Click;
                _BtStart = value;
                if (_BtStart != null)
                    _BtStart.Click += BtStart_Click;
            }
        }
        private System.Windows.Forms.Button _BtStart;

        /// <summary>
        /// InitializeComponent sets a 10 ms interval. BtStart_Click and BtStop_Click toggle the
        /// timer, and Form1_KeyPress reaches those handlers from the keyboard.
        /// </summary>
        internal virtual System.Windows.Forms.Timer Timer3
        {
            get
            {
                return _Timer3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Timer3 != null)
                    _Timer3.Tick -= Timer3_Tick;
                _Timer3 = value;
                if (_Timer3 != null)
                    _Timer3.Tick += Timer3_Tick;
            }
        }
        private System.Windows.Forms.Timer _Timer3;

        internal virtual System.Windows.Forms.GroupBox GroupBox8
        {
            get
            {
                return _GroupBox8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_GroupBox8 != null)
                {
                }

                _GroupBox8 = value;
                if (_GroupBox8 != null)
                {
                }
            }
        }
        private System.Windows.Forms.GroupBox _GroupBox8;

        /// <summary>
        /// The setter attaches Pbclock_Paint, so the dial is drawn whenever this box repaints.
        /// </summary>
        internal virtual System.Windows.Forms.PictureBox Pbclock
        {
            get
            {
                return _Pbclock;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_Pbclock != null)
                    _Pbclock.Paint -= Pbclock_Paint;
                _Pbclock = value;
                if (_Pbclock != null)
                    _Pbclock.Paint += Pbclock_Paint;
            }
        }
        private System.Windows.Forms.PictureBox _Pbclock;

        /// <summary>
        /// The five digit boxes sit left to right as PictureBox4, PictureBox3, PictureBox2,
        /// PictureBox5 and PictureBox1, at x = 10, 56, 102, 148 and 194. PictureBox2 gets its image
        /// only from resources, and the stopwatch code never changes it.
        /// </summary>
        internal virtual System.Windows.Forms.PictureBox PictureBox1
        {
            get
            {
                return _PictureBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PictureBox1 != null)
                {
                }

                _PictureBox1 = value;
                if (_PictureBox1 != null)
                {
                }
            }
        }
        private System.Windows.Forms.PictureBox _PictureBox1;

        internal virtual System.Windows.Forms.PictureBox PictureBox5
        {
            get
            {
                return _PictureBox5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PictureBox5 != null)
                {
                }

                _PictureBox5 = value;
                if (_PictureBox5 != null)
                {
                }
            }
        }
        private System.Windows.Forms.PictureBox _PictureBox5;

        internal virtual System.Windows.Forms.PictureBox PictureBox4
        {
            get
            {
                return _PictureBox4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PictureBox4 != null)
                {
                }

                _PictureBox4 = value;
                if (_PictureBox4 != null)
                {
                }
            }
        }
        private System.Windows.Forms.PictureBox _PictureBox4;

        internal virtual System.Windows.Forms.PictureBox PictureBox3
        {
            get
            {
                return _PictureBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PictureBox3 != null)
                {
                }

                _PictureBox3 = value;
                if (_PictureBox3 != null)
                {
                }
            }
        }
        private System.Windows.Forms.PictureBox _PictureBox3;

        internal virtual System.Windows.Forms.PictureBox PictureBox2
        {
            get
            {
                return _PictureBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PictureBox2 != null)
                {
                }

                _PictureBox2 = value;
                if (_PictureBox2 != null)
                {
                }
            }
        }
        private System.Windows.Forms.PictureBox _PictureBox2;

        /// <summary>
        /// Made visible in InitializeComponent. Form1_Load sets its tooltip once, to the start-up
        /// time.
        /// </summary>
        virtual internal NotifyIcon NotifyIcon1
        {
            get
            {
                return _NotifyIcon1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_NotifyIcon1 != null)
                {
                }
                _NotifyIcon1 = value;
                if (_NotifyIcon1 != null)
                {
                }
            }
        }

        private NotifyIcon _NotifyIcon1;
        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.DateTimePicker1 = new System.Windows.Forms.DateTimePicker();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.ComboBox1 = new System.Windows.Forms.ComboBox();
            this.ComboBox2 = new System.Windows.Forms.ComboBox();
            this.Pbclock = new System.Windows.Forms.PictureBox();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.CheckBox3 = new System.Windows.Forms.CheckBox();
            this.CheckBox2 = new System.Windows.Forms.CheckBox();
            this.CheckBox1 = new System.Windows.Forms.CheckBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.ComboBox3 = new System.Windows.Forms.ComboBox();
            this.MonthCalendar1 = new System.Windows.Forms.MonthCalendar();
            this.TabPage2 = new System.Windows.Forms.TabPage();
            this.GroupBox7 = new System.Windows.Forms.GroupBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.NumericUpDown2 = new System.Windows.Forms.NumericUpDown();
            this.NumericUpDown1 = new System.Windows.Forms.NumericUpDown();
            this.AxAgent1 = new AxAgentObjects.AxAgent();
            this.GroupBox6 = new System.Windows.Forms.GroupBox();
            this.RBtWeek = new System.Windows.Forms.RadioButton();
            this.RBtDate = new System.Windows.Forms.RadioButton();
            this.ComboWeek = new System.Windows.Forms.ComboBox();
            this.ComboDate = new System.Windows.Forms.ComboBox();
            this.RBtNo = new System.Windows.Forms.RadioButton();
            this.BtOK = new System.Windows.Forms.Button();
            this.GroupBox5 = new System.Windows.Forms.GroupBox();
            this.ComboAlarmTxt = new System.Windows.Forms.ComboBox();
            this.BtCancel = new System.Windows.Forms.Button();
            this.TabPage3 = new System.Windows.Forms.TabPage();
            this.GroupBox8 = new System.Windows.Forms.GroupBox();
            this.PictureBox5 = new System.Windows.Forms.PictureBox();
            this.PictureBox4 = new System.Windows.Forms.PictureBox();
            this.PictureBox3 = new System.Windows.Forms.PictureBox();
            this.PictureBox2 = new System.Windows.Forms.PictureBox();
            this.PictureBox1 = new System.Windows.Forms.PictureBox();
            this.BtStop = new System.Windows.Forms.Button();
            this.BtReset = new System.Windows.Forms.Button();
            this.BtStart = new System.Windows.Forms.Button();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.Timer2 = new System.Windows.Forms.Timer(this.components);
            this.Timer3 = new System.Windows.Forms.Timer(this.components);
            this.NotifyIcon1 = new System.Windows.Forms.NotifyIcon(this.components);
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.GroupBox7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.NumericUpDown2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.NumericUpDown1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.AxAgent1).BeginInit();
            this.GroupBox6.SuspendLayout();
            this.GroupBox5.SuspendLayout();
            this.TabPage3.SuspendLayout();
            this.GroupBox8.SuspendLayout();
            this.SuspendLayout();
            // 
            // TabControl1
            // 
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Controls.Add(this.TabPage3);
            this.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.TabControl1.Location = new System.Drawing.Point(0, 0);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.SelectedIndex = 0;
            this.TabControl1.Size = new System.Drawing.Size(544, 318);
            this.TabControl1.TabIndex = 0;
            // 
            // TabPage1
            // 
            this.TabPage1.Controls.Add(this.GroupBox2);
            this.TabPage1.Controls.Add(this.GroupBox1);
            this.TabPage1.Location = new System.Drawing.Point(4, 21);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Size = new System.Drawing.Size(536, 293);
            this.TabPage1.TabIndex = 0;
            this.TabPage1.Text = "时间管理";
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.TextBox1);
            this.GroupBox2.Controls.Add(this.DateTimePicker1);
            this.GroupBox2.Controls.Add(this.GroupBox3);
            this.GroupBox2.Controls.Add(this.Pbclock);
            this.GroupBox2.Location = new System.Drawing.Point(312, 8);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(216, 280);
            this.GroupBox2.TabIndex = 1;
            this.GroupBox2.TabStop = false;
            this.GroupBox2.Text = "时间管理";
            // 
            // TextBox1
            // 
            this.TextBox1.Location = new System.Drawing.Point(136, 160);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(72, 21);
            this.TextBox1.TabIndex = 7;
            this.TextBox1.Text = "";
            // 
            // DateTimePicker1
            // 
            this.DateTimePicker1.Location = new System.Drawing.Point(8, 160);
            this.DateTimePicker1.Name = "DateTimePicker1";
            this.DateTimePicker1.Size = new System.Drawing.Size(120, 21);
            this.DateTimePicker1.TabIndex = 2;
            // 
            // GroupBox3
            // 
            this.GroupBox3.Controls.Add(this.Label2);
            this.GroupBox3.Controls.Add(this.Label1);
            this.GroupBox3.Controls.Add(this.ComboBox1);
            this.GroupBox3.Controls.Add(this.ComboBox2);
            this.GroupBox3.Location = new System.Drawing.Point(8, 184);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(200, 88);
            this.GroupBox3.TabIndex = 1;
            this.GroupBox3.TabStop = false;
            this.GroupBox3.Text = "选项";
            // 
            // Label2
            // 
            this.Label2.Location = new System.Drawing.Point(8, 64);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(64, 16);
            this.Label2.TabIndex = 8;
            this.Label2.Text = "DateStyle";
            // 
            // Label1
            // 
            this.Label1.Location = new System.Drawing.Point(8, 32);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(72, 16);
            this.Label1.TabIndex = 7;
            this.Label1.Text = "DateFormat";
            // 
            // ComboBox1
            // 
            this.ComboBox1.Location = new System.Drawing.Point(80, 24);
            this.ComboBox1.Name = "ComboBox1";
            this.ComboBox1.Size = new System.Drawing.Size(104, 20);
            this.ComboBox1.TabIndex = 5;
            // 
            // ComboBox2
            // 
            this.ComboBox2.Location = new System.Drawing.Point(80, 56);
            this.ComboBox2.Name = "ComboBox2";
            this.ComboBox2.Size = new System.Drawing.Size(104, 20);
            this.ComboBox2.TabIndex = 6;
            // 
            // Pbclock
            // 
            this.Pbclock.Location = new System.Drawing.Point(64, 56);
            this.Pbclock.Name = "Pbclock";
            this.Pbclock.TabIndex = 0;
            this.Pbclock.TabStop = false;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.GroupBox4);
            this.GroupBox1.Controls.Add(this.MonthCalendar1);
            this.GroupBox1.Location = new System.Drawing.Point(8, 8);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(296, 280);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "日历";
            // 
            // GroupBox4
            // 
            this.GroupBox4.Controls.Add(this.CheckBox3);
            this.GroupBox4.Controls.Add(this.CheckBox2);
            this.GroupBox4.Controls.Add(this.CheckBox1);
            this.GroupBox4.Controls.Add(this.Label3);
            this.GroupBox4.Controls.Add(this.ComboBox3);
            this.GroupBox4.Location = new System.Drawing.Point(8, 184);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(272, 88);
            this.GroupBox4.TabIndex = 3;
            this.GroupBox4.TabStop = false;
            this.GroupBox4.Text = "选项";
            // 
            // CheckBox3
            // 
            this.CheckBox3.Location = new System.Drawing.Point(136, 64);
            this.CheckBox3.Name = "CheckBox3";
            this.CheckBox3.Size = new System.Drawing.Size(120, 16);
            this.CheckBox3.TabIndex = 4;
            this.CheckBox3.Text = "ShowWeekNumbers";
            // 
            // CheckBox2
            // 
            this.CheckBox2.Location = new System.Drawing.Point(136, 40);
            this.CheckBox2.Name = "CheckBox2";
            this.CheckBox2.Size = new System.Drawing.Size(120, 16);
            this.CheckBox2.TabIndex = 3;
            this.CheckBox2.Text = "ShowTodayCircle";
            // 
            // CheckBox1
            // 
            this.CheckBox1.Location = new System.Drawing.Point(136, 16);
            this.CheckBox1.Name = "CheckBox1";
            this.CheckBox1.Size = new System.Drawing.Size(120, 16);
            this.CheckBox1.TabIndex = 2;
            this.CheckBox1.Text = "ShowToday";
            // 
            // Label3
            // 
            this.Label3.Location = new System.Drawing.Point(8, 24);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(104, 16);
            this.Label3.TabIndex = 1;
            this.Label3.Text = "FirstDayofWeek";
            // 
            // ComboBox3
            // 
            this.ComboBox3.Location = new System.Drawing.Point(8, 48);
            this.ComboBox3.Name = "ComboBox3";
            this.ComboBox3.Size = new System.Drawing.Size(96, 20);
            this.ComboBox3.TabIndex = 0;
            // 
            // MonthCalendar1
            // 
            this.MonthCalendar1.Location = new System.Drawing.Point(8, 24);
            this.MonthCalendar1.Name = "MonthCalendar1";
            this.MonthCalendar1.TabIndex = 2;
            // 
            // TabPage2
            // 
            this.TabPage2.Controls.Add(this.GroupBox7);
            this.TabPage2.Controls.Add(this.AxAgent1);
            this.TabPage2.Controls.Add(this.GroupBox6);
            this.TabPage2.Controls.Add(this.BtOK);
            this.TabPage2.Controls.Add(this.GroupBox5);
            this.TabPage2.Controls.Add(this.BtCancel);
            this.TabPage2.Location = new System.Drawing.Point(4, 21);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Size = new System.Drawing.Size(536, 293);
            this.TabPage2.TabIndex = 1;
            this.TabPage2.Text = "闹铃设定";
            // 
            // GroupBox7
            // 
            this.GroupBox7.Controls.Add(this.Label4);
            this.GroupBox7.Controls.Add(this.Label5);
            this.GroupBox7.Controls.Add(this.NumericUpDown2);
            this.GroupBox7.Controls.Add(this.NumericUpDown1);
            this.GroupBox7.Location = new System.Drawing.Point(304, 16);
            this.GroupBox7.Name = "GroupBox7";
            this.GroupBox7.Size = new System.Drawing.Size(184, 144);
            this.GroupBox7.TabIndex = 61;
            this.GroupBox7.TabStop = false;
            this.GroupBox7.Text = "时间设定";
            // 
            // Label4
            // 
            this.Label4.BackColor = System.Drawing.SystemColors.Control;
            this.Label4.ForeColor = System.Drawing.Color.Black;
            this.Label4.Location = new System.Drawing.Point(32, 88);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(29, 17);
            this.Label4.TabIndex = 59;
            this.Label4.Text = "分钟";
            // 
            // Label5
            // 
            this.Label5.BackColor = System.Drawing.SystemColors.Control;
            this.Label5.ForeColor = System.Drawing.Color.Black;
            this.Label5.Location = new System.Drawing.Point(32, 40);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(29, 17);
            this.Label5.TabIndex = 58;
            this.Label5.Text = "小时";
            // 
            // NumericUpDown2
            // 
            this.NumericUpDown2.Location = new System.Drawing.Point(96, 88);
            this.NumericUpDown2.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.NumericUpDown2.Name = "NumericUpDown2";
            this.NumericUpDown2.Size = new System.Drawing.Size(40, 21);
            this.NumericUpDown2.TabIndex = 61;
            this.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // NumericUpDown1
            // 
            this.NumericUpDown1.Location = new System.Drawing.Point(96, 40);
            this.NumericUpDown1.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.NumericUpDown1.Name = "NumericUpDown1";
            this.NumericUpDown1.Size = new System.Drawing.Size(40, 21);
            this.NumericUpDown1.TabIndex = 60;
            this.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // AxAgent1
            // 
            this.AxAgent1.ContainingControl = this;
            this.AxAgent1.Enabled = true;
            this.AxAgent1.Location = new System.Drawing.Point(448, 248);
            this.AxAgent1.Name = "AxAgent1";
            this.AxAgent1.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("AxAgent1.OcxState")));
            this.AxAgent1.Size = new System.Drawing.Size(32, 32);
            this.AxAgent1.TabIndex = 60;
            // 
            // GroupBox6
            // 
            this.GroupBox6.Controls.Add(this.RBtWeek);
            this.GroupBox6.Controls.Add(this.RBtDate);
            this.GroupBox6.Controls.Add(this.ComboWeek);
            this.GroupBox6.Controls.Add(this.ComboDate);
            this.GroupBox6.Controls.Add(this.RBtNo);
            this.GroupBox6.Location = new System.Drawing.Point(40, 16);
            this.GroupBox6.Name = "GroupBox6";
            this.GroupBox6.Size = new System.Drawing.Size(256, 144);
            this.GroupBox6.TabIndex = 59;
            this.GroupBox6.TabStop = false;
            this.GroupBox6.Text = "日期设定";
            // 
            // RBtWeek
            // 
            this.RBtWeek.BackColor = System.Drawing.SystemColors.Control;
            this.RBtWeek.ForeColor = System.Drawing.Color.Black;
            this.RBtWeek.Location = new System.Drawing.Point(24, 64);
            this.RBtWeek.Name = "RBtWeek";
            this.RBtWeek.Size = new System.Drawing.Size(82, 22);
            this.RBtWeek.TabIndex = 52;
            this.RBtWeek.Text = "设置星期";
            // 
            // RBtDate
            // 
            this.RBtDate.BackColor = System.Drawing.SystemColors.Control;
            this.RBtDate.ForeColor = System.Drawing.Color.Black;
            this.RBtDate.Location = new System.Drawing.Point(24, 96);
            this.RBtDate.Name = "RBtDate";
            this.RBtDate.TabIndex = 48;
            this.RBtDate.Text = "设置日期";
            // 
            // ComboWeek
            // 
            this.ComboWeek.ItemHeight = 12;
            this.ComboWeek.Items.AddRange(new object[] {
            "星期一",
            "星期二",
            "星期三",
            "星期四",
            "星期五",
            "星期六",
            "星期日"});
            this.ComboWeek.Location = new System.Drawing.Point(144, 64);
            this.ComboWeek.Name = "ComboWeek";
            this.ComboWeek.Size = new System.Drawing.Size(96, 20);
            this.ComboWeek.TabIndex = 58;
            this.ComboWeek.Text = "星期一";
            // 
            // ComboDate
            // 
            this.ComboDate.ItemHeight = 12;
            this.ComboDate.Location = new System.Drawing.Point(144, 96);
            this.ComboDate.Name = "ComboDate";
            this.ComboDate.Size = new System.Drawing.Size(96, 20);
            this.ComboDate.TabIndex = 49;
            // 
            // RBtNo
            // 
            this.RBtNo.BackColor = System.Drawing.SystemColors.Control;
            this.RBtNo.ForeColor = System.Drawing.Color.Black;
            this.RBtNo.Location = new System.Drawing.Point(24, 24);
            this.RBtNo.Name = "RBtNo";
            this.RBtNo.Size = new System.Drawing.Size(216, 32);
            this.RBtNo.TabIndex = 47;
            this.RBtNo.Text = "不设置日期（每天到时间提醒）";
            // 
            // BtOK
            // 
            this.BtOK.BackColor = System.Drawing.SystemColors.Control;
            this.BtOK.ForeColor = System.Drawing.Color.Black;
            this.BtOK.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.BtOK.Location = new System.Drawing.Point(160, 248);
            this.BtOK.Name = "BtOK";
            this.BtOK.Size = new System.Drawing.Size(73, 28);
            this.BtOK.TabIndex = 54;
            this.BtOK.Text = "确   定";
            // 
            // GroupBox5
            // 
            this.GroupBox5.BackColor = System.Drawing.SystemColors.Control;
            this.GroupBox5.Controls.Add(this.ComboAlarmTxt);
            this.GroupBox5.ForeColor = System.Drawing.Color.Black;
            this.GroupBox5.Location = new System.Drawing.Point(40, 176);
            this.GroupBox5.Name = "GroupBox5";
            this.GroupBox5.Size = new System.Drawing.Size(448, 56);
            this.GroupBox5.TabIndex = 53;
            this.GroupBox5.TabStop = false;
            this.GroupBox5.Text = "文字内容";
            // 
            // ComboAlarmTxt
            // 
            this.ComboAlarmTxt.ItemHeight = 12;
            this.ComboAlarmTxt.Items.AddRange(new object[] {
            "快起床！！！",
            "该去开会了！！！",
            "吃饭时间到了！！！",
            "该给头打电话了！！！",
            "该关闭电脑，休息睡觉了！！！",
            "今天是周末，可以晚点起床！！！"});
            this.ComboAlarmTxt.Location = new System.Drawing.Point(27, 21);
            this.ComboAlarmTxt.Name = "ComboAlarmTxt";
            this.ComboAlarmTxt.Size = new System.Drawing.Size(397, 20);
            this.ComboAlarmTxt.TabIndex = 16;
            // 
            // BtCancel
            // 
            this.BtCancel.BackColor = System.Drawing.SystemColors.Control;
            this.BtCancel.ForeColor = System.Drawing.Color.Black;
            this.BtCancel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.BtCancel.Location = new System.Drawing.Point(320, 248);
            this.BtCancel.Name = "BtCancel";
            this.BtCancel.Size = new System.Drawing.Size(73, 28);
            this.BtCancel.TabIndex = 55;
            this.BtCancel.Text = "取  消";
            // 
            // TabPage3
            // 
            this.TabPage3.Controls.Add(this.GroupBox8);
            this.TabPage3.Controls.Add(this.BtStop);
            this.TabPage3.Controls.Add(this.BtReset);
            this.TabPage3.Controls.Add(this.BtStart);
            this.TabPage3.Location = new System.Drawing.Point(4, 21);
            this.TabPage3.Name = "TabPage3";
            this.TabPage3.Size = new System.Drawing.Size(536, 293);
            this.TabPage3.TabIndex = 2;
            this.TabPage3.Text = "秒表";
            // 
            // GroupBox8
            // 
            this.GroupBox8.BackColor = System.Drawing.Color.Black;
            this.GroupBox8.Controls.Add(this.PictureBox5);
            this.GroupBox8.Controls.Add(this.PictureBox4);
            this.GroupBox8.Controls.Add(this.PictureBox3);
            this.GroupBox8.Controls.Add(this.PictureBox2);
            this.GroupBox8.Controls.Add(this.PictureBox1);
            this.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.GroupBox8.Location = new System.Drawing.Point(136, 64);
            this.GroupBox8.Name = "GroupBox8";
            this.GroupBox8.Size = new System.Drawing.Size(247, 101);
            this.GroupBox8.TabIndex = 9;
            this.GroupBox8.TabStop = false;
            // 
            // PictureBox5
            // 
            this.PictureBox5.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox5.Image")));
            this.PictureBox5.Location = new System.Drawing.Point(148, 16);
            this.PictureBox5.Name = "PictureBox5";
            this.PictureBox5.Size = new System.Drawing.Size(40, 79);
            this.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PictureBox5.TabIndex = 5;
            this.PictureBox5.TabStop = false;
            // 
            // PictureBox4
            // 
            this.PictureBox4.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox4.Image")));
            this.PictureBox4.Location = new System.Drawing.Point(10, 16);
            this.PictureBox4.Name = "PictureBox4";
            this.PictureBox4.Size = new System.Drawing.Size(40, 79);
            this.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PictureBox4.TabIndex = 4;
            this.PictureBox4.TabStop = false;
            // 
            // PictureBox3
            // 
            this.PictureBox3.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox3.Image")));
            this.PictureBox3.Location = new System.Drawing.Point(56, 16);
            this.PictureBox3.Name = "PictureBox3";
            this.PictureBox3.Size = new System.Drawing.Size(40, 79);
            this.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PictureBox3.TabIndex = 3;
            this.PictureBox3.TabStop = false;
            // 
            // PictureBox2
            // 
            this.PictureBox2.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox2.Image")));
            this.PictureBox2.Location = new System.Drawing.Point(102, 16);
            this.PictureBox2.Name = "PictureBox2";
            this.PictureBox2.Size = new System.Drawing.Size(40, 79);
            this.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PictureBox2.TabIndex = 2;
            this.PictureBox2.TabStop = false;
            // 
            // PictureBox1
            // 
            this.PictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox1.Image")));
            this.PictureBox1.Location = new System.Drawing.Point(194, 16);
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.Size = new System.Drawing.Size(40, 79);
            this.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PictureBox1.TabIndex = 1;
            this.PictureBox1.TabStop = false;
            // 
            // BtStop
            // 
            this.BtStop.Location = new System.Drawing.Point(240, 208);
            this.BtStop.Name = "BtStop";
            this.BtStop.Size = new System.Drawing.Size(59, 30);
            this.BtStop.TabIndex = 8;
            this.BtStop.Text = "停止";
            // 
            // BtReset
            // 
            this.BtReset.Location = new System.Drawing.Point(344, 208);
            this.BtReset.Name = "BtReset";
            this.BtReset.Size = new System.Drawing.Size(59, 30);
            this.BtReset.TabIndex = 6;
            this.BtReset.Text = "清零";
            // 
            // BtStart
            // 
            this.BtStart.Location = new System.Drawing.Point(136, 208);
            this.BtStart.Name = "BtStart";
            this.BtStart.Size = new System.Drawing.Size(59, 30);
            this.BtStart.TabIndex = 5;
            this.BtStart.Text = "计时";
            // 
            // Timer1
            // 
            this.Timer1.Enabled = true;
            // 
            // Timer3
            // 
            this.Timer3.Interval = 10;
            // 
            // NotifyIcon1
            // 
            this.NotifyIcon1.Icon = ((System.Drawing.Icon)(resources.GetObject("NotifyIcon1.Icon")));
            this.NotifyIcon1.Text = "时间管理程序";
            this.NotifyIcon1.Visible = true;
            // 
            // Form1
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
            this.ClientSize = new System.Drawing.Size(544, 318);
            this.Controls.Add(this.TabControl1);
            this.KeyPreview = true;
            this.Name = "Form1";
            this.Text = "时间管理程序";
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox3.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox4.ResumeLayout(false);
            this.TabPage2.ResumeLayout(false);
            this.GroupBox7.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.NumericUpDown2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.NumericUpDown1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.AxAgent1).EndInit();
            this.GroupBox6.ResumeLayout(false);
            this.GroupBox5.ResumeLayout(false);
            this.TabPage3.ResumeLayout(false);
            this.GroupBox8.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        /// <summary>
        /// Shapes the clock box into a circle, fills the option lists, and makes the first
        /// selections. Setting SelectedIndex to 0 on each combo raises its SelectedIndexChanged
        /// handler, so the picker format, drop-down style and first weekday are applied here
        /// without any user input.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {

            int ReturnInt;
            // The bounding box 30,0 to 170,140 is a 140 by 140 square centred on (100,70). That is
            // the same centre and 70 px radius used by Pbclock_Paint and Timer1_Tick, so the dial
            // fills the visible circle.
            ReturnInt = Module1.CreateEllipticRgn(30, 0, 170, 140);

            //The CreateEllipticRgn function creates an elliptic region.
            //The SetWindowRgn function includes a region in a window's operating space.
            //Only the areas of the window that are inside the region will be displayed.
            Module1.SetWindowRgn(Pbclock.Handle.ToInt32(), ReturnInt, true);
            // Docking happens after the region is set. The region keeps its position relative to
            // the box's top-left corner, so the circle stays where the drawing code puts the dial.
            Pbclock.Dock = DockStyle.Fill;

            //设置底色
            Pbclock.BackColor = Color.Blue;

            //创建时间图象控制
            Pbclock.Paint += Pbclock_Paint;

            //DateTimePicker 属性
            ComboBox3.Items.Add("星期日");
            // Sunday is added first so that each index matches the case with the same number in
            // ComboBox3_SelectedIndexChanged, where index 0 is Day.Sunday.
            ComboBox3.Items.Add("星期一");
            ComboBox3.Items.Add("星期二");
            ComboBox3.Items.Add("星期三");
            ComboBox3.Items.Add("星期四");
            ComboBox3.Items.Add("星期五");
            ComboBox3.Items.Add("星期六");
            // These seven entries follow cases 0–6 of ComboBox1_SelectedIndexChanged: long, short,
            // time, then four custom patterns.
            ComboBox1.Items.Add("long");
            ComboBox1.Items.Add("short");
            ComboBox1.Items.Add("time");
            ComboBox1.Items.Add("custom1");
            ComboBox1.Items.Add("custom2");
            ComboBox1.Items.Add("custom3");
            ComboBox1.Items.Add("custom4");
            // In ComboBox2_SelectedIndexChanged, index 0 keeps the drop-down calendar and index 1
            // switches to spin buttons.
            ComboBox2.Items.Add("下拉式");
            ComboBox2.Items.Add("点击式");
            // Each assignment raises that box's handler, and each handler also writes the current
            // time into TextBox1.
            ComboBox1.SelectedIndex = 0;
            ComboBox2.SelectedIndex = 0;
            ComboBox3.SelectedIndex = 0;
            // DateAndTime.TimeOfDay carries the current time with no meaningful date part, and the
            // VB conversion turns it into text.
            TextBox1.Text = (StringType.FromDate(DateAndTime.TimeOfDay));
            // DateTime.Now.Date has a midnight time, so the text holds today's date. It becomes
            // the default for the date test in Timer2_Tick, which compares it, trimmed, with
            // ToShortDateString.
            ComboDate.Text = StringType.FromDate(DateTime.Now.Date);
            // Checking RBtNo raises RBtNo_CheckedChanged, which disables both the date and the
            // weekday combos until another mode is picked.
            RBtNo.Checked = true;
            // The tooltip shows the moment the form loaded; nothing updates it afterwards.
            NotifyIcon1.Text = DateTime.Now.ToString();
        }
        /// <summary>
        /// Draws twelve red marks that run from 80% to 100% of the radius around (100,70). The
        /// hands are drawn by Timer1_Tick, so any repaint shows a bare dial until that timer next
        /// draws over it.
        /// </summary>
        private void Pbclock_Paint(object sender, PaintEventArgs e)
        {
            Graphics g;
            g = e.Graphics;
            //设置图象平滑模式
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;

            //绘制表盘
            Pen pDial;
            pDial = new Pen(Color.Red, 3);
            PointF aCenter = new PointF(), aInner = new PointF(), aOuter = new PointF();
            double dblRadians;
            //表半径
            double dblRadius;
            // The centre and radius must match those in Timer1_Tick and fit inside the region set
            // in Form1_Load, or the marks and hands leave the visible circle.
            aCenter.X = 100;
            aCenter.Y = 70;
            dblRadius = 70;
            //设置表格上的点, 坐标图 12 个格, 所以需要计算修正   
            for (int i = 0; i <= 11; i++)
            {
                // Atan(1) is π/4, so the angle is i·π/6 and the marks are 30 degrees apart. For
                // example, i = 0 gives 0 radians, a mark at the right (3 o'clock). i = 3 gives
                // π/2, which points down because screen y grows downward.
                dblRadians = (i * 2) * System.Math.Atan(1) / 3;
                // The inner end lies 0.8 × 70 = 56 px from the centre; for i = 0 it is at (156,
                // 70).
                aInner.X = (float)(0.8 * dblRadius * System.Math.Cos(dblRadians) + aCenter.X);
                aInner.Y = (float)(0.8 * dblRadius * System.Math.Sin(dblRadians) + aCenter.Y);
                // The outer end lies on the 70 px radius; for i = 0 it is at (170, 70), so each
                // mark is 14 px long.
                aOuter.X = (float)(dblRadius * System.Math.Cos(dblRadians) + aCenter.X);
                aOuter.Y = (float)(dblRadius * System.Math.Sin(dblRadians) + aCenter.Y);

                //绘制表格, 绘制一个坐标图象并绘制之   
                g.DrawLine(pDial, aInner, aOuter);
            }
            // The pen is created on every paint and released here once all twelve lines are drawn.
            pDial.Dispose();
        }

        /// <summary>
        /// Rewrites the title bar with the current date and time, repaints the dial, then draws the
        /// hour, minute and second hands straight onto the box. The hands are not part of Paint, so
        /// they last only until the next Refresh or any other repaint of the box.
        /// </summary>
        private void Timer1_Tick(object sender, EventArgs e)
        {
            // The title is rewritten on every tick, so it tracks the clock to within the timer
            // interval.
            this.Text = DateTime.Now.ToString();
            //时针, 分针, 秒针的长度比例
            const double HOURLENGTH = .3, MINUTELENGTH = .5, SECONDLENGTH = .70;
            // This Graphics object is obtained before Refresh. The hands drawn with it land on top
            // of the dial, because Refresh paints the box synchronously before the drawing below.
            Graphics gh = Pbclock.CreateGraphics();

            //弧度，之所以加上-号是因为图象要上下倒置，请参照windows自己编的《坐标象限》
            PointF aCenter = new PointF();
            double dblRadians, dblRadius;
            // Uses the same radius and centre as Pbclock_Paint. The hands are 0.3, 0.5 and 0.7 of
            // the radius, which gives 21, 35 and 49 px.
            dblRadius = 70;
            aCenter.X = 100;
            aCenter.Y = 70;
            //刷新控件显示的界面
            Pbclock.Refresh();
            //模拟时针,象自然界中一般，时针、分针要分开做，因为时针会随分钟的增多而变化
            //分针也会随着秒的变化而变化
            dblRadians = -0.5236 * (15 - (DateAndTime.Hour(DateAndTime.Now) + DateAndTime.Minute(DateAndTime.Now) / 60.0));
            // 0.5236 approximates π/6, one hour of turn. The angle −π/6 × (15 − hours) puts 15:00
            // and 3:00, a full turn apart, at −2π, pointing right, and 12:00 at −π/2, pointing up.
            // Adding minutes/60 moves the hand smoothly: 12:30 gives −1.309, halfway between the
            // 12 and 1 marks.
            PointF[] aPt = new PointF[2];
            aPt[0].X = aCenter.X;
            aPt[0].Y = aCenter.Y;
            // For 12:00, cos(−π/2) ≈ 0 and sin = −1, so the hour hand ends near (100, 49), 21 px
            // above the centre.
            aPt[1].X = (float)(aCenter.X + HOURLENGTH * dblRadius * System.Math.Cos(dblRadians));
            aPt[1].Y = (float)(aCenter.Y + HOURLENGTH * dblRadius * System.Math.Sin(dblRadians));
            //设定绘图笔颜色，笔头粗细
            Pen pHour = new Pen(Color.Gold, 3F);
            gh.DrawLine(pHour, aPt[0], aPt[1]);
            //绘制分针   
            dblRadians = -0.1047 * (75 - (DateAndTime.Minute(DateAndTime.Now) + DateAndTime.Second(DateAndTime.Now) / 60.0));
            // 0.1047 approximates π/30, one minute of turn. Subtracting from 75 rather than 15
            // only adds −2π: minute 15 gives about −2π, to the right, and minute 0 gives about
            // −2.5π, straight up. Adding seconds/60 makes the hand creep between marks.
            PointF[] mPt = new PointF[2];
            mPt[0].X = aCenter.X;
            mPt[0].Y = aCenter.Y;
            // The minute hand ends 35 px from the centre.
            mPt[1].X = (float)(aCenter.X + MINUTELENGTH * dblRadius * System.Math.Cos(dblRadians));
            mPt[1].Y = (float)(aCenter.Y + MINUTELENGTH * dblRadius * System.Math.Sin(dblRadians));
            Pen pMinute = new Pen(Color.Red, 3F);
            gh.DrawLine(pMinute, mPt[0], mPt[1]);
            //模拟秒针，由于秒针每秒钟只走动一下，因此需平均划分60份，用于构造角度   
            dblRadians = -0.5236 * (75 - DateAndTime.Second(DateAndTime.Now));
            // The second angle reuses the hour constant and is divided by 5 where it is used
            // below, which gives −π/30 × (75 − seconds). Second 0 is about −2.5π, up, and second
            // 15 about −2π, right. Only whole seconds are used, so the hand jumps once a second
            // even though this tick runs about ten times a second.
            PointF[] sPt = new PointF[2];
            sPt[0].X = aCenter.X;
            sPt[0].Y = aCenter.Y;
            // The division by 5 is applied to both coordinates, and the end point lies 49 px out.
            sPt[1].X = (float)(aCenter.X + SECONDLENGTH * dblRadius * System.Math.Cos(dblRadians / 5));
            sPt[1].Y = (float)(aCenter.Y + SECONDLENGTH * dblRadius * System.Math.Sin(dblRadians / 5));
            Pen pSecond;
            pSecond = new Pen(Color.White, 2F);

            // The white 2 px second hand is thinner than the 3 px hour and minute hands and is
            // drawn last, so it sits on top.
            gh.DrawLine(pSecond, sPt[0], sPt[1]);
            //释放图形对象占有的所有内存
            pHour.Dispose();
            pMinute.Dispose();
            pSecond.Dispose();
            // Three pens and a Graphics object are created on every tick, and all four are
            // released here to free their native resources at a rate of ten ticks a second.
            gh.Dispose();
        }

        /// <summary>
        /// Copies the box's state into MonthCalendar1.ShowToday. The boxes start unchecked and the
        /// calendar keeps its own default flags until the first change, so a box and its flag can
        /// disagree until the box is toggled.
        /// </summary>
        private void CheckBox1_CheckStateChanged(object sender, EventArgs e)
        {
            //当选择框状态发生改变时
            if (CheckBox1.Checked)
            {
                MonthCalendar1.ShowToday = true;
            }
            else
            {
                MonthCalendar1.ShowToday = false;
            }
        }

        /// <summary>
        /// Copies the box's state into MonthCalendar1.ShowTodayCircle, in the same way as
        /// CheckBox1.
        /// </summary>
        private void CheckBox2_CheckStateChanged(object sender, EventArgs e)
        {
            if (CheckBox2.Checked)
            {
                MonthCalendar1.ShowTodayCircle = true;
            }
            else
            {
                MonthCalendar1.ShowTodayCircle = false;
            }
        }

        /// <summary>
        /// Copies the box's state into ShowWeekNumbers and, like the combo handlers, refreshes
        /// TextBox1 with the time of day.
        /// </summary>
        private void CheckBox3_CheckStateChanged(object sender, EventArgs e)
        {
            if (CheckBox3.Checked)
            {
                MonthCalendar1.ShowWeekNumbers = true;
            }
            else
            {
                MonthCalendar1.ShowWeekNumbers = false;
            }
            TextBox1.Text = (StringType.FromDate(DateAndTime.TimeOfDay));
        }

        /// <summary>
        /// Maps the selected entry to a DateTimePicker format; indexes 3–6 switch to Custom and
        /// also set a pattern string. An index outside 0–6, such as −1 when the selection is
        /// cleared, matches no case and leaves the format unchanged, but TextBox1 is still updated.
        /// </summary>
        private void ComboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {

            //选择datetime类型
            switch (ComboBox1.SelectedIndex)
            {
                case 0:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Long;
                        break;
                    }

                case 1:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Short;
                        break;
                    }

                case 2:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Time;
                        break;
                    }

                case 3:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Custom;
                        // Full month name, two-digit day and four-digit year, then the full
                        // weekday name after a dash.
                        DateTimePicker1.CustomFormat = "MMMM dd, yyyy - dddd";
                        break;
                    }

                case 4:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Custom;
                        // Abbreviated weekday, 12-hour time with two-digit fields, then the AM/PM
                        // designator, so 14:05:09 shows as 02:05:09 followed by PM.
                        DateTimePicker1.CustomFormat = "ddd,hh:mm:ss,tt";
                        break;
                    }

                case 5:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Custom;
                        // Full weekday with 24-hour HH, so the same moment shows 14:05:09, still
                        // followed by the designator.
                        DateTimePicker1.CustomFormat = "dddd,HH:mm:ss,tt";
                        break;
                    }

                case 6:
                    {
                        DateTimePicker1.Format = DateTimePickerFormat.Custom;
                        // A single m drops the minute's leading zero and a single t keeps only the
                        // first letter of the designator, so 14:05:09 shows as 14:5:09 followed by
                        // P.
                        DateTimePicker1.CustomFormat = "dddd,HH:m:ss,t";
                        break;
                    }
            }
            // Writes the current time of day whenever the format changes.
            TextBox1.Text = StringType.FromDate(DateAndTime.TimeOfDay);
        }

        /// <summary>
        /// Index 0 shows the drop-down calendar and index 1 shows spin buttons. Any other index,
        /// such as −1, leaves ShowUpDown unchanged.
        /// </summary>
        private void ComboBox2_SelectedIndexChanged(object sender, EventArgs e)
        {
            //选择下拉风格
            switch (ComboBox2.SelectedIndex)
            {
                case 0:
                    {
                        DateTimePicker1.ShowUpDown = false;
                        break;
                    }

                case 1:
                    {
                        DateTimePicker1.ShowUpDown = true;
                        break;
                    }
            }
            TextBox1.Text = StringType.FromDate(DateAndTime.TimeOfDay);
        }

        /// <summary>
        /// Indexes 0–6 map to Sunday through Saturday, in the order Form1_Load added them; any
        /// other index leaves the first day unchanged.
        /// </summary>
        private void ComboBox3_SelectedIndexChanged(object sender, EventArgs e)
        {
            //选择日历风格
            switch (ComboBox3.SelectedIndex)
            {
                case 0:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Sunday;
                        break;
                    }

                case 1:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Monday;
                        break;
                    }

                case 2:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Tuesday;
                        break;
                    }

                case 3:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Wednesday;
                        break;
                    }

                case 4:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Thursday;
                        break;
                    }

                case 5:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Friday;
                        break;
                    }

                case 6:
                    {
                        MonthCalendar1.FirstDayOfWeek = Day.Saturday;
                        break;
                    }
            }
            TextBox1.Text = StringType.FromDate(DateAndTime.TimeOfDay);
        }

        /// <summary>
        /// Disposing the main form destroys its window, which ends Application.Run in Main, so this
        /// button closes the whole program.
        /// </summary>
        private void BtCancel_Click(object sender, EventArgs e)
        {
            this.Dispose();
        }

        private void BtOK_Click(object sender, EventArgs e)
        {
            // The alarm is only checked once this is pressed. Timer2 uses the default interval and
            // waits out the minute once the alarm has spoken, so it speaks once and again on the
            // next day or week.
            Timer2.Enabled = true;
            // Timer2 is enabled before this modal box opens, and the box's own message loop keeps
            // dispatching timer ticks, so the alarm can fire while the box is still open.
            Interaction.MsgBox("闹铃已设定");
        }

        /// <summary>
        /// Compares the current hour and minute, as plain integer text, with the text of the two
        /// spinners, and also the date or weekday when that mode is chosen. Only the block of the
        /// checked radio button can match. For example, spinners at 7 and 5 match at 07:05, because
        /// Hour gives 7 and Minute gives 5 without leading zeros, and the spinners show no decimal
        /// places.
        /// </summary>
        private void Timer2_Tick(object sender, EventArgs e)
        {
            // Back to the default interval after the minute-long wait that follows an alarm.
            Timer2.Interval = 100;
            // In date mode the typed date must equal today's ToShortDateString after trimming, so
            // it has to follow the current culture's short date pattern.
            if (RBtDate.Checked == true)
            {
                // The non-short-circuit & evaluates all three comparisons on every tick; the
                // result is the same as with &&.
                if (DateAndTime.Hour(DateAndTime.Now).ToString() == NumericUpDown1.Text & DateAndTime.Minute(DateAndTime.Now).ToString() == NumericUpDown2.Text & DateAndTime.Now.Date.ToShortDateString() == Strings.Trim(ComboDate.Text))
                {
                    // Alarm speaks the text ComboAlarmTxt holds at this moment.
                    Alarm();
                    // After speaking, the next tick is pushed a minute later so the same matching
                    // minute is not announced again on every 100 ms tick. The first match falls
                    // within the matching minute, so a tick 60 s later lands past its end, and
                    // that tick resets the interval to 100.
                    Timer2.Interval = 60000;
                }
            }
            // DayOfWeek.ToString gives the English enum name, such as "Friday", and EngWeektoChina
            // turns it into the matching ComboWeek label before the comparison.
            if (RBtWeek.Checked == true)
            {
                //
                //星期几的判断要复杂一些有一个转换关系
                //
                if (DateAndTime.Hour(DateAndTime.Now).ToString() == NumericUpDown1.Text & DateAndTime.Minute(DateAndTime.Now).ToString() == NumericUpDown2.Text & EngWeektoChina(DateTime.Now.Date.DayOfWeek.ToString()) == Strings.Trim(ComboWeek.Text))
                {
                    Alarm();
                    Timer2.Interval = 60000;
                }
            }
            // Daily mode checks only the hour and minute, so it fires once a day at that minute
            // while Timer2 runs.
            if (RBtNo.Checked == true)
            {
                if (DateAndTime.Hour(DateAndTime.Now).ToString() == NumericUpDown1.Text & DateAndTime.Minute(DateAndTime.Now).ToString() == NumericUpDown2.Text)
                {
                    Alarm();
                    Timer2.Interval = 60000;
                }
            }
        }

        /// <summary>
        /// The character is loaded on the first call only, as the Agent control refuses a character
        /// ID already loaded, and the .ACS file is resolved by the Agent control at run time.
        /// </summary>
        private void Alarm()
        {
            //用AxAgent控件说话
            if (!BirdieLoaded)
                AxAgent1.Characters.Load("BIRDIE", "BIRDIE.ACS");
            // The flag is set only after Load has returned.
            BirdieLoaded = true;
            // Looks up the character by the same ID used in Load; the indexer returns the
            // character interface used below.
            AgentObjects.IAgentCtlCharacterEx character = AxAgent1.Characters["BIRDIE"];
            // 1033 is the locale ID for US English and sets the language the character speaks in.
            character.LanguageID = 1033;
            // Missing.Value fills the optional COM argument, so the control uses its default for
            // it.
            character.Show(System.Reflection.Missing.Value);
            // Speaks whatever ComboAlarmTxt holds when the alarm fires, which may differ from its
            // text when OK was pressed.
            character.Speak(ComboAlarmTxt.Text, System.Reflection.Missing.Value);
        }

        /// <summary>
        /// A click swaps the text between the two ends of the range, so 23 becomes 0 and 0 becomes
        /// 23; any other value is left as it is.
        /// </summary>
        private void NumericUpDown1_Click(object sender, EventArgs e)
        {
            //设置小时取数范围
            if (NumericUpDown1.Text == "23")
                NumericUpDown1.Text = "0";
            else if (NumericUpDown1.Text == "0")
                NumericUpDown1.Text = "23";
        }

        /// <summary>
        /// Same swap for minutes, between 59 and 0.
        /// </summary>
        private void NumericUpDown2_Click(object sender, EventArgs e)
        {
            //设置分钟数范围
            if (NumericUpDown2.Text == "59")
                NumericUpDown2.Text = "0";
            else if (NumericUpDown2.Text == "0")
                NumericUpDown2.Text = "59";
        }

        /// <summary>
        /// These three handlers never read Checked, so each one runs both when its button is
        /// checked and when it is unchecked. The combo states left afterwards are those set by
        /// whichever handler the radio group raises last.
        /// </summary>
        private void RBtDate_CheckedChanged(object sender, EventArgs e)
        {
            ComboDate.Enabled = true;
            ComboWeek.Enabled = false;
        }

        /// <summary>
        /// Daily mode needs neither a date nor a weekday, so both combos are disabled.
        /// </summary>
        private void RBtNo_CheckedChanged(object sender, EventArgs e)
        {
            ComboDate.Enabled = false;
            ComboWeek.Enabled = false;
        }

        /// <summary>
        /// Weekday mode enables only ComboWeek, so ComboDate cannot be edited while it is active.
        /// </summary>
        private void RBtWeek_CheckedChanged(object sender, EventArgs e)
        {
            ComboDate.Enabled = false;
            ComboWeek.Enabled = true;
        }

        /// <summary>
        /// Turns an English weekday name into the label ComboWeek uses. An input that matches no
        /// case returns null, which never equals the trimmed combo text, so the weekday alarm does
        /// not fire.
        /// </summary>
        private string EngWeektoChina(string EngWeek)
        {
            //此函数首先定义个变量Weekday来放置转换后的星期
            string Weekday = null;
            switch (EngWeek)
            {
                // The labels compare case-sensitively, so only the exact enum spellings match.
                case "Monday":
                    {
                        Weekday = "星期一";
                        break;
                    }

                case "Friday":
                    {
                        Weekday = "星期五";
                        break;
                    }

                case "Tuesday":
                    {
                        Weekday = "星期二";
                        break;
                    }

                case "Wednesday":
                    {
                        Weekday = "星期三";
                        break;
                    }

                case "Thursday":
                    {
                        Weekday = "星期四";
                        break;
                    }

                case "Saturday":
                    {
                        Weekday = "星期六";
                        break;
                    }

                case "Sunday":
                    {
                        Weekday = "星期日";
                        break;
                    }
            }
            // Returns null when no case matched, because Weekday starts as null.
            return Weekday;
        }

        /// <summary>
        /// Enabling Timer3 resumes from the current counters, so starting after a stop carries on
        /// from there; only BtReset_Click clears them.
        /// </summary>
        private void BtStart_Click(object sender, EventArgs e)
        {
            Timer3.Enabled = true;
        }
        /// <summary>
        /// Advances a four-digit odometer made of bitmaps by one step per 10 ms tick: the rightmost
        /// digit changes on every tick, and each carry reads the next digit's file. Every digit
        /// change reads a file named after the digit, such as "7.bmp", from the startup folder, so
        /// 0.bmp to 9.bmp must all be there or Image.FromFile throws. The digits count ticks, so
        /// the time shown depends on how often the timer actually fires.
        /// </summary>
        private void Timer3_Tick(object sender, EventArgs e)
        {
            // Uses hundredths + 1 so the image shows the value the counter will hold after this
            // tick; the modulo turns 10 into 0.
            DigitalFileName1 = ((hundredths + 1) % 10).ToString() + ".bmp";
            // The path is the startup folder joined to the file name with "/".
            digitImage = (Bitmap)Image.FromFile(Application.StartupPath + "/" + DigitalFileName1);
            // PictureBox1 is the rightmost box (x = 194), so hundredths drives the fastest digit. It shows
            // the count this tick reaches, so the tenth tick shows 0 there as the carry shows 1.
            PictureBox1.Image = digitImage;
            hundredths += 1;
            // When hundredths reaches 10, the next digit, in PictureBox5 (x = 148), advances and
            // hundredths resets to 0 below. For example, the tenth tick shows 1.bmp there.
            if (hundredths == 10)
            {
                // tenths starts at 1 and is shown before it is incremented, so the first carry displays
                // 1.bmp. It wraps after 9, and comes back to 1 just after its 0 is shown.
                DigitalFileName2 = tenths.ToString() + ".bmp";
                digitImage = (Bitmap)Image.FromFile(Application.StartupPath + "/" + DigitalFileName2);
                PictureBox5.Image = digitImage;
                // The modulo wraps 9 to 0. After showing 9, tenths becomes 0; the next carry shows
                // 0.bmp and turns it into 1, which triggers the carry below.
                tenths = (tenths + 1) % 10;
                // The first carry here comes on tick 100: tenths shows 1 through 9 on ticks 10 to
                // 90, shows 0 on tick 100, and becomes 1 again.
                if (tenths == 1)
                {
                    // The third digit sits in PictureBox3 (x = 56) and carries when tenths has shown 0;
                    // seconds counts the same way.
                    DigitalFileName3 = seconds.ToString() + ".bmp";
                    // PictureBox3 therefore first shows 1 on tick 100.
                    digitImage = (Bitmap)Image.FromFile(Application.StartupPath + "/" + DigitalFileName3);
                    PictureBox3.Image = digitImage;
                    seconds = (seconds + 1) % 10;
                    // seconds shows 1 to 9 on ticks 100 to 900 and 0 on tick 1000, when tenSeconds
                    // first advances to 1.
                    if (seconds == 1)
                    {
                        // tenSeconds is incremented before its image is loaded, so the leftmost box,
                        // PictureBox4 (x = 10), shows the new value.
                        tenSeconds += 1;
                        // tenSeconds wraps from 9 to 0, so the whole display rolls over to zeros
                        // after 10,000 ticks.
                        if (tenSeconds == 10)
                            tenSeconds = 0;
                        DigitalFileName4 = tenSeconds.ToString() + ".bmp";
                        digitImage = (Bitmap)Image.FromFile(Application.StartupPath + "/" + DigitalFileName4);
                        PictureBox4.Image = digitImage;
                    }
                }
                // The reset comes after the carry, so the next tick shows 1 again in the rightmost
                // box.
                hundredths = 0;
            }
        }
        /// <summary>
        /// Stops the ticks but keeps the counters and the images on screen, so BtStart_Click
        /// carries on from there.
        /// </summary>
        private void BtStop_Click(object sender, EventArgs e)
        {
            Timer3.Enabled = false;
        }

        /// <summary>
        /// Shows 0.bmp in the four counting boxes, stops Timer3, and restores the counters to the
        /// constructor's starting values, so the next tick shows 1 in the rightmost box. One bitmap
        /// object is shared by all four boxes, and PictureBox2 is not touched.
        /// </summary>
        private void BtReset_Click(object sender, EventArgs e)
        {
            DigitalFileName1 = "0.bmp";
            digitImage = (Bitmap)Image.FromFile(Application.StartupPath + "/" + DigitalFileName1);
            PictureBox1.Image = digitImage;
            PictureBox3.Image = digitImage;
            PictureBox4.Image = digitImage;
            PictureBox5.Image = digitImage;
            Timer3.Enabled = false;
            hundredths = 0;
            tenths = 1;
            seconds = 1;
            tenSeconds = 0;
        }

        /// <summary>
        /// Enter ('\r') starts, space stops and Esc ('\x1b') resets. Each goes through
        /// PerformClick, so the same Click handlers run as for a mouse click.
        /// </summary>
        private void Form1_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == '\r')
                BtStart.PerformClick();
            if (e.KeyChar == ' ')
                BtStop.PerformClick();
            if (e.KeyChar == '\x1b')
                BtReset.PerformClick();
        }
    }

}

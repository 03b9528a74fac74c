/*
 * A single-window web browser built on the ActiveX WebBrowser control: an address combo box, a
 * toolbar and a menu all drive navigation of AxWebBrowser1, and a timer polls the control to keep
 * the window title and status bar current. The constructor hooks Load and then calls
 * InitializeComponent. Its control assignments go through the wrapper properties, whose setters
 * attach the Click, ButtonClick, Tick, KeyPress and SelectedIndexChanged handlers, so no handler
 * is live until its control is assigned. Toolbar clicks are routed to the matching menu handlers
 * by button text, and most handlers show any exception in a message box instead of letting it
 * escape.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace WebBrowser
{
	/// <summary>
	/// Holds one backing field per control, each reached through the matching property. Page state
	/// comes only from the COM browser control, which is read on demand rather than copied into
	/// fields.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.MenuItem _MenuItem1;
		private System.Windows.Forms.MainMenu _MainMenu1;
		private System.Windows.Forms.ToolBarButton _ToolBarButton6;
		private System.Windows.Forms.ToolBarButton _ToolBarButton5;
		private System.Windows.Forms.ToolBarButton _ToolBarButton4;
		private System.Windows.Forms.ToolBarButton _ToolBarButton3;
		private System.Windows.Forms.MenuItem _MenuItem15;
		private System.Windows.Forms.ToolBarButton _ToolBarButton2;
		private System.Windows.Forms.MenuItem _MenuItem3;
		private System.Windows.Forms.ToolBarButton _ToolBarButton1;
		private System.Windows.Forms.MenuItem _MenuItem4;
		private System.Windows.Forms.MenuItem _MenuItem5;
		/// <summary>
		/// Enabled in InitializeComponent with no Interval set, so it ticks at the WinForms default
		/// and drives Timer1_Tick for the whole life of the form.
		/// </summary>
		private System.Windows.Forms.Timer _Timer1;
		private System.Windows.Forms.MenuItem _MenuItem6;
		private System.Windows.Forms.MenuItem _MenuItem7;
		private System.Windows.Forms.MenuItem _MenuItem13;
		private System.Windows.Forms.ImageList _ImageList1;
		private System.Windows.Forms.MenuItem _MenuItem8;
		private System.Windows.Forms.MenuItem _MenuItem14;
		private System.Windows.Forms.ToolBar _ToolBar1;
		private System.Windows.Forms.MenuItem _MenuItem9;
		private System.Windows.Forms.MenuItem _MenuItem10;
		private System.Windows.Forms.Label _Label1;
		private System.Windows.Forms.Button _Button1;
		private System.Windows.Forms.MenuItem _MenuItem11;
		private System.Windows.Forms.MenuItem _MenuItem12;
		private System.Windows.Forms.ComboBox _ComboBox1;
		private System.Windows.Forms.GroupBox _GroupBox2;
		private System.Windows.Forms.MenuItem _MenuItem16;
		private System.Windows.Forms.GroupBox _GroupBox1;
		private System.Windows.Forms.StatusBarPanel _StatusBarPanel1;
		/// <summary>
		/// Its three panels are addressed by position elsewhere. Index 0 is StatusBarPanel1 (page
		/// name and URL, springs to fill), index 1 is StatusBarPanel2 (set once on load) and index
		/// 2 is StatusBarPanel3 (clock). Reordering the AddRange in InitializeComponent changes
		/// which text lands where.
		/// </summary>
		private System.Windows.Forms.StatusBar _StatusBar1;
		private System.Windows.Forms.StatusBarPanel _StatusBarPanel2;
		private System.Windows.Forms.MenuItem _MenuItem2;
		private System.Windows.Forms.StatusBarPanel _StatusBarPanel3;
		private System.Windows.Forms.HelpProvider _HelpProvider1;
		private System.Windows.Forms.GroupBox _GroupBox3;
		private AxSHDocVw.AxWebBrowser _AxWebBrowser1;
		/// <summary>
		/// Last address sent by Button1_Click; it is written and read only there, so it carries
		/// nothing between the other handlers.
		/// </summary>
		private string URLstr;
		
		//Form 重写 Dispose，以清理组件列表。
		protected override void Dispose(bool disposing)
		{
			// The container is released only on an explicit dispose; ImageList1 and Timer1 were
			// constructed with it, so they are disposed through it here.
			if (disposing) {
				if (components != null)
					components.Dispose();
			}
			base.Dispose(disposing);
		}
		
		//Windows 窗体设计器所必需的
		private System.ComponentModel.IContainer components;

        /// <summary>
        /// A single-threaded apartment is needed for WinForms and for hosting the ActiveX browser
        /// control on the UI thread.
        /// </summary>
        [STAThread()]

        public static void Main()
        {
            Application.Run(new Form1());
        }
		
		public Form1()
		{
            // Load is hooked by hand because the form itself has no wrapper property; every other
            // handler is attached by a property setter during InitializeComponent.
            this.Load += Form1_Load;
			//此调用是 Windows 窗体设计器所必需的。
			InitializeComponent();
		}
		//注意: 以下过程是 Windows 窗体设计器所必需的
		//可以使用 Windows 窗体设计器修改它。
		//不要使用代码编辑器修改它。
		internal virtual System.Windows.Forms.StatusBar StatusBar1 {
			get { return _StatusBar1; }
			set {
				// The status bar has no handlers, so both null checks are empty and the setter
				// just stores the value; the same shape repeats for every control without events.
				if (_StatusBar1 != null) {
				}
				_StatusBar1 = value;
				if (_StatusBar1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox1 {
			get { return _GroupBox1; }
			set {
				if (_GroupBox1 != null) {
				}
				_GroupBox1 = value;
				if (_GroupBox1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox2 {
			get { return _GroupBox2; }
			set {
				if (_GroupBox2 != null) {
				}
				_GroupBox2 = value;
				if (_GroupBox2 != null) {
				}
			}
		}
		/// <summary>
		/// The setter moves both handlers from the old box to the new one, so navigation on Enter
		/// and on list selection starts only once InitializeComponent assigns the box here.
		/// </summary>
		internal virtual System.Windows.Forms.ComboBox ComboBox1 {
			get { return _ComboBox1; }
			set {
				if (_ComboBox1 != null) {
					_ComboBox1.SelectedIndexChanged -= ComboBox1_SelectedIndexChanged;
					_ComboBox1.KeyPress -= ComboBox1_KeyPress;
				}
				_ComboBox1 = value;
				if (_ComboBox1 != null) {
					_ComboBox1.SelectedIndexChanged += ComboBox1_SelectedIndexChanged;
					_ComboBox1.KeyPress += ComboBox1_KeyPress;
				}
			}
		}
		internal virtual System.Windows.Forms.Button Button1 {
			get { return _Button1; }
			set {
				if (_Button1 != null)
					_Button1.Click -= Button1_Click;
				_Button1 = value;
				if (_Button1 != null)
					_Button1.Click += Button1_Click;
			}
		}
		internal virtual System.Windows.Forms.Label Label1 {
			get { return _Label1; }
			set {
				if (_Label1 != null) {
				}
				_Label1 = value;
				if (_Label1 != null) {
				}
			}
		}
		/// <summary>
		/// ButtonClick is the only toolbar event used; the individual buttons carry no handlers and
		/// are told apart by their Text in ToolBar1_ButtonClick.
		/// </summary>
		internal virtual System.Windows.Forms.ToolBar ToolBar1 {
			get { return _ToolBar1; }
			set {
				if (_ToolBar1 != null)
					_ToolBar1.ButtonClick -= ToolBar1_ButtonClick;
				_ToolBar1 = value;
				if (_ToolBar1 != null)
					_ToolBar1.ButtonClick += ToolBar1_ButtonClick;
			}
		}
		internal virtual System.Windows.Forms.ImageList ImageList1 {
			get { return _ImageList1; }
			set {
				if (_ImageList1 != null) {
				}
				_ImageList1 = value;
				if (_ImageList1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.Timer Timer1 {
			get { return _Timer1; }
			set {
				if (_Timer1 != null)
					_Timer1.Tick -= Timer1_Tick;
				_Timer1 = value;
				if (_Timer1 != null)
					_Timer1.Tick += Timer1_Tick;
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton1 {
			get { return _ToolBarButton1; }
			set {
				if (_ToolBarButton1 != null) {
				}
				_ToolBarButton1 = value;
				if (_ToolBarButton1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton2 {
			get { return _ToolBarButton2; }
			set {
				if (_ToolBarButton2 != null) {
				}
				_ToolBarButton2 = value;
				if (_ToolBarButton2 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton3 {
			get { return _ToolBarButton3; }
			set {
				if (_ToolBarButton3 != null) {
				}
				_ToolBarButton3 = value;
				if (_ToolBarButton3 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton4 {
			get { return _ToolBarButton4; }
			set {
				if (_ToolBarButton4 != null) {
				}
				_ToolBarButton4 = value;
				if (_ToolBarButton4 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton5 {
			get { return _ToolBarButton5; }
			set {
				if (_ToolBarButton5 != null) {
				}
				_ToolBarButton5 = value;
				if (_ToolBarButton5 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.ToolBarButton ToolBarButton6 {
			get { return _ToolBarButton6; }
			set {
				if (_ToolBarButton6 != null) {
				}
				_ToolBarButton6 = value;
				if (_ToolBarButton6 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MainMenu MainMenu1 {
			get { return _MainMenu1; }
			set {
				if (_MainMenu1 != null) {
				}
				_MainMenu1 = value;
				if (_MainMenu1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem1 {
			get { return _MenuItem1; }
			set {
				if (_MenuItem1 != null) {
				}
				_MenuItem1 = value;
				if (_MenuItem1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem2 {
			get { return _MenuItem2; }
			set {
				if (_MenuItem2 != null)
					_MenuItem2.Click -= MenuItem2_Click;
				_MenuItem2 = value;
				if (_MenuItem2 != null)
					_MenuItem2.Click += MenuItem2_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem15 {
			get { return _MenuItem15; }
			set {
				if (_MenuItem15 != null) {
				}
				_MenuItem15 = value;
				if (_MenuItem15 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem3 {
			get { return _MenuItem3; }
			set {
				if (_MenuItem3 != null)
					_MenuItem3.Click -= MenuItem3_Click;
				_MenuItem3 = value;
				if (_MenuItem3 != null)
					_MenuItem3.Click += MenuItem3_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem4 {
			get { return _MenuItem4; }
			set {
				if (_MenuItem4 != null) {
				}
				_MenuItem4 = value;
				if (_MenuItem4 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem5 {
			get { return _MenuItem5; }
			set {
				if (_MenuItem5 != null) {
				}
				_MenuItem5 = value;
				if (_MenuItem5 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem6 {
			get { return _MenuItem6; }
			set {
				if (_MenuItem6 != null)
					_MenuItem6.Click -= MenuItem6_Click;
				_MenuItem6 = value;
				if (_MenuItem6 != null)
					_MenuItem6.Click += MenuItem6_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem7 {
			get { return _MenuItem7; }
			set {
				if (_MenuItem7 != null)
					_MenuItem7.Click -= MenuItem7_Click;
				_MenuItem7 = value;
				if (_MenuItem7 != null)
					_MenuItem7.Click += MenuItem7_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem13 {
			get { return _MenuItem13; }
			set {
				if (_MenuItem13 != null) {
				}
				_MenuItem13 = value;
				if (_MenuItem13 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem8 {
			get { return _MenuItem8; }
			set {
				if (_MenuItem8 != null)
					_MenuItem8.Click -= MenuItem8_Click;
				_MenuItem8 = value;
				if (_MenuItem8 != null)
					_MenuItem8.Click += MenuItem8_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem14 {
			get { return _MenuItem14; }
			set {
				if (_MenuItem14 != null) {
				}
				_MenuItem14 = value;
				if (_MenuItem14 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem9 {
			get { return _MenuItem9; }
			set {
				if (_MenuItem9 != null)
					_MenuItem9.Click -= MenuItem9_Click;
				_MenuItem9 = value;
				if (_MenuItem9 != null)
					_MenuItem9.Click += MenuItem9_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem10 {
			get { return _MenuItem10; }
			set {
				if (_MenuItem10 != null)
					_MenuItem10.Click -= MenuItem10_Click;
				_MenuItem10 = value;
				if (_MenuItem10 != null)
					_MenuItem10.Click += MenuItem10_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem11 {
			get { return _MenuItem11; }
			set {
				if (_MenuItem11 != null)
					_MenuItem11.Click -= MenuItem11_Click;
				_MenuItem11 = value;
				if (_MenuItem11 != null)
					_MenuItem11.Click += MenuItem11_Click;
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem12 {
			get { return _MenuItem12; }
			set {
				if (_MenuItem12 != null) {
				}
				_MenuItem12 = value;
				if (_MenuItem12 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.MenuItem MenuItem16 {
			get { return _MenuItem16; }
			set {
				if (_MenuItem16 != null)
					_MenuItem16.Click -= MenuItem16_Click;
				_MenuItem16 = value;
				if (_MenuItem16 != null)
					_MenuItem16.Click += MenuItem16_Click;
			}
		}
		internal virtual System.Windows.Forms.StatusBarPanel StatusBarPanel1 {
			get { return _StatusBarPanel1; }
			set {
				if (_StatusBarPanel1 != null) {
				}
				_StatusBarPanel1 = value;
				if (_StatusBarPanel1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.StatusBarPanel StatusBarPanel2 {
			get { return _StatusBarPanel2; }
			set {
				if (_StatusBarPanel2 != null) {
				}
				_StatusBarPanel2 = value;
				if (_StatusBarPanel2 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.StatusBarPanel StatusBarPanel3 {
			get { return _StatusBarPanel3; }
			set {
				if (_StatusBarPanel3 != null) {
				}
				_StatusBarPanel3 = value;
				if (_StatusBarPanel3 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.HelpProvider HelpProvider1 {
			get { return _HelpProvider1; }
			set {
				if (_HelpProvider1 != null) {
				}
				_HelpProvider1 = value;
				if (_HelpProvider1 != null) {
				}
			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox3 {
			get { return _GroupBox3; }
			set {
				if (_GroupBox3 != null) {
				}
				_GroupBox3 = value;
				if (_GroupBox3 != null) {
				}
			}
		}
		/// <summary>
		/// No handlers are attached to the browser control; its state is read by polling in
		/// Timer1_Tick rather than from its events.
		/// </summary>
		internal virtual AxSHDocVw.AxWebBrowser AxWebBrowser1 {
			get { return _AxWebBrowser1; }
			set {
				if (_AxWebBrowser1 != null) {
				}
				_AxWebBrowser1 = value;
				if (_AxWebBrowser1 != null) {
				}
			}
		}
		/// <summary>
		/// Builds the control tree inside BeginInit/SuspendLayout brackets so properties are
		/// applied together. GroupBox1 holds the toolbar, GroupBox2 (address label, Go button,
		/// combo box) and GroupBox3 (browser docked to fill it), and the status bar sits below. The
		/// browser's OcxState, the image strip and the button image come from the form's resources,
		/// and toolbar ImageIndex values 0 to 5 pick images from that strip in button order.
		/// </summary>
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
            this.StatusBar1 = new System.Windows.Forms.StatusBar();
            this.StatusBarPanel1 = new System.Windows.Forms.StatusBarPanel();
            this.StatusBarPanel2 = new System.Windows.Forms.StatusBarPanel();
            this.StatusBarPanel3 = new System.Windows.Forms.StatusBarPanel();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.ToolBar1 = new System.Windows.Forms.ToolBar();
            this.ToolBarButton1 = new System.Windows.Forms.ToolBarButton();
            this.ToolBarButton2 = new System.Windows.Forms.ToolBarButton();
            this.ToolBarButton3 = new System.Windows.Forms.ToolBarButton();
            this.ToolBarButton4 = new System.Windows.Forms.ToolBarButton();
            this.ToolBarButton5 = new System.Windows.Forms.ToolBarButton();
            this.ToolBarButton6 = new System.Windows.Forms.ToolBarButton();
            this.ImageList1 = new System.Windows.Forms.ImageList(this.components);
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.AxWebBrowser1 = new AxSHDocVw.AxWebBrowser();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.Button1 = new System.Windows.Forms.Button();
            this.ComboBox1 = new System.Windows.Forms.ComboBox();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.MainMenu1 = new System.Windows.Forms.MainMenu();
            this.MenuItem1 = new System.Windows.Forms.MenuItem();
            this.MenuItem2 = new System.Windows.Forms.MenuItem();
            this.MenuItem15 = new System.Windows.Forms.MenuItem();
            this.MenuItem3 = new System.Windows.Forms.MenuItem();
            this.MenuItem4 = new System.Windows.Forms.MenuItem();
            this.MenuItem5 = new System.Windows.Forms.MenuItem();
            this.MenuItem6 = new System.Windows.Forms.MenuItem();
            this.MenuItem7 = new System.Windows.Forms.MenuItem();
            this.MenuItem13 = new System.Windows.Forms.MenuItem();
            this.MenuItem8 = new System.Windows.Forms.MenuItem();
            this.MenuItem14 = new System.Windows.Forms.MenuItem();
            this.MenuItem9 = new System.Windows.Forms.MenuItem();
            this.MenuItem10 = new System.Windows.Forms.MenuItem();
            this.MenuItem11 = new System.Windows.Forms.MenuItem();
            this.MenuItem12 = new System.Windows.Forms.MenuItem();
            this.MenuItem16 = new System.Windows.Forms.MenuItem();
            this.HelpProvider1 = new System.Windows.Forms.HelpProvider();
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel3)).BeginInit();
            this.GroupBox1.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.AxWebBrowser1)).BeginInit();
            this.GroupBox2.SuspendLayout();
            this.SuspendLayout();
            // 
            // StatusBar1
            // 
            this.StatusBar1.Location = new System.Drawing.Point(0, 409);
            this.StatusBar1.Name = "StatusBar1";
            this.StatusBar1.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] { this.StatusBarPanel1, this.StatusBarPanel2, this.StatusBarPanel3 });
            this.StatusBar1.ShowPanels = true;
            this.StatusBar1.Size = new System.Drawing.Size(552, 24);
            this.StatusBar1.TabIndex = 4;
            // 
            // StatusBarPanel1
            // 
            this.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
            this.StatusBarPanel1.Width = 336;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.ToolBar1);
            this.GroupBox1.Controls.Add(this.GroupBox3);
            this.GroupBox1.Controls.Add(this.GroupBox2);
            this.GroupBox1.Location = new System.Drawing.Point(0, 0);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(552, 416);
            this.GroupBox1.TabIndex = 5;
            this.GroupBox1.TabStop = false;
            // 
            // ToolBar1
            // 
            this.ToolBar1.Buttons.AddRange(new System.Windows.Forms.ToolBarButton[] { this.ToolBarButton1, this.ToolBarButton2, this.ToolBarButton3, this.ToolBarButton4, this.ToolBarButton5, this.ToolBarButton6 });
            this.ToolBar1.DropDownArrows = true;
            this.ToolBar1.ImageList = this.ImageList1;
            this.ToolBar1.Location = new System.Drawing.Point(3, 17);
            this.ToolBar1.Name = "ToolBar1";
            this.ToolBar1.ShowToolTips = true;
            this.ToolBar1.Size = new System.Drawing.Size(546, 41);
            this.ToolBar1.TabIndex = 2;
            // 
            // ToolBarButton1
            // 
            this.ToolBarButton1.ImageIndex = 0;
            this.ToolBarButton1.Text = "后退";
            // 
            // ToolBarButton2
            // 
            this.ToolBarButton2.ImageIndex = 1;
            this.ToolBarButton2.Text = "前进";
            // 
            // ToolBarButton3
            // 
            this.ToolBarButton3.ImageIndex = 2;
            this.ToolBarButton3.Text = "停止";
            // 
            // ToolBarButton4
            // 
            this.ToolBarButton4.ImageIndex = 3;
            this.ToolBarButton4.Text = "刷新";
            // 
            // ToolBarButton5
            // 
            this.ToolBarButton5.ImageIndex = 4;
            this.ToolBarButton5.Text = "主页";
            // 
            // ToolBarButton6
            // 
            this.ToolBarButton6.ImageIndex = 5;
            this.ToolBarButton6.Text = "帮助";
            // 
            // ImageList1
            // 
            this.ImageList1.ImageSize = new System.Drawing.Size(16, 16);
            this.ImageList1.ImageStream = (System.Windows.Forms.ImageListStreamer)resources.GetObject("ImageList1.ImageStream");
            this.ImageList1.TransparentColor = System.Drawing.Color.Transparent;
            // 
            // GroupBox3
            // 
            this.GroupBox3.Controls.Add(this.AxWebBrowser1);
            this.GroupBox3.Location = new System.Drawing.Point(0, 88);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(552, 328);
            this.GroupBox3.TabIndex = 1;
            this.GroupBox3.TabStop = false;
            // 
            // AxWebBrowser1
            // 
            this.AxWebBrowser1.ContainingControl = this;
            this.AxWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.AxWebBrowser1.Enabled = true;
            this.AxWebBrowser1.Location = new System.Drawing.Point(3, 17);
            this.AxWebBrowser1.OcxState = ((System.Windows.Forms.AxHost.State)resources.GetObject("AxWebBrowser1.OcxState"));
            this.AxWebBrowser1.Size = new System.Drawing.Size(546, 308);
            this.AxWebBrowser1.TabIndex = 0;
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.Label1);
            this.GroupBox2.Controls.Add(this.Button1);
            this.GroupBox2.Controls.Add(this.ComboBox1);
            this.GroupBox2.Location = new System.Drawing.Point(0, 40);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(552, 48);
            this.GroupBox2.TabIndex = 0;
            this.GroupBox2.TabStop = false;
            // 
            // Label1
            // 
            this.Label1.Location = new System.Drawing.Point(8, 24);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(48, 16);
            this.Label1.TabIndex = 2;
            this.Label1.Text = "地址：";
            // 
            // Button1
            // 
            this.Button1.Image = (System.Drawing.Image)resources.GetObject("Button1.Image");
            this.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.Button1.Location = new System.Drawing.Point(480, 16);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(64, 24);
            this.Button1.TabIndex = 1;
            this.Button1.Text = "转到";
            this.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // ComboBox1
            // 
            this.ComboBox1.Location = new System.Drawing.Point(56, 17);
            this.ComboBox1.Name = "ComboBox1";
            this.ComboBox1.Size = new System.Drawing.Size(424, 20);
            this.ComboBox1.TabIndex = 0;
            // 
            // Timer1
            // 
            this.Timer1.Enabled = true;
            // 
            // MainMenu1
            // 
            this.MainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] { this.MenuItem1, this.MenuItem4, this.MenuItem12 });
            // 
            // MenuItem1
            // 
            this.MenuItem1.Index = 0;
            this.MenuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] { this.MenuItem2, this.MenuItem15, this.MenuItem3 });
            this.MenuItem1.Text = "文件(&F)";
            // 
            // MenuItem2
            // 
            this.MenuItem2.Index = 0;
            this.MenuItem2.Text = "打开(&O)";
            // 
            // MenuItem15
            // 
            this.MenuItem15.Index = 1;
            this.MenuItem15.Text = "-";
            // 
            // MenuItem3
            // 
            this.MenuItem3.Index = 2;
            this.MenuItem3.Text = "退出(&X)";
            // 
            // MenuItem4
            // 
            this.MenuItem4.Index = 1;
            this.MenuItem4.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] { this.MenuItem5, this.MenuItem10, this.MenuItem11 });
            this.MenuItem4.Text = "查看(&V)";
            // 
            // MenuItem5
            // 
            this.MenuItem5.Index = 0;
            this.MenuItem5.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] { this.MenuItem6, this.MenuItem7, this.MenuItem13, this.MenuItem8, this.MenuItem14, this.MenuItem9 });
            this.MenuItem5.Text = "转到(&O)";
            // 
            // MenuItem6
            // 
            this.MenuItem6.Index = 0;
            this.MenuItem6.Text = "后退(&B)";
            // 
            // MenuItem7
            // 
            this.MenuItem7.Index = 1;
            this.MenuItem7.Text = "前进(&F)";
            // 
            // MenuItem13
            // 
            this.MenuItem13.Index = 2;
            this.MenuItem13.Text = "-";
            // 
            // MenuItem8
            // 
            this.MenuItem8.Index = 3;
            this.MenuItem8.Text = "主页(&H)";
            // 
            // MenuItem14
            // 
            this.MenuItem14.Index = 4;
            this.MenuItem14.Text = "-";
            // 
            // MenuItem9
            // 
            this.MenuItem9.Index = 5;
            this.MenuItem9.Text = "about:blank";
            // 
            // MenuItem10
            // 
            this.MenuItem10.Index = 1;
            this.MenuItem10.Text = "停止(&P)";
            // 
            // MenuItem11
            // 
            this.MenuItem11.Index = 2;
            this.MenuItem11.Text = "刷新(&R)";
            // 
            // MenuItem12
            // 
            this.MenuItem12.Index = 2;
            this.MenuItem12.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] { this.MenuItem16 });
            this.MenuItem12.Text = "帮助(&H)";
            // 
            // MenuItem16
            // 
            this.MenuItem16.Index = 0;
            this.MenuItem16.Text = "关于IE(&A)";
            // 
            // HelpProvider1
            // 
            this.HelpProvider1.HelpNamespace = "/VB.Net/VB代码/WebBrowser/WebBrowser/bin/WebBrowserhelp.chm";
            // 
            // Form1
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
            this.ClientSize = new System.Drawing.Size(552, 433);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.StatusBar1);
            this.Menu = this.MainMenu1;
            this.Name = "Form1";
            this.HelpProvider1.SetShowHelp(this, true);
            this.Text = "about:blank";
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.StatusBarPanel3)).EndInit();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.AxWebBrowser1)).EndInit();
            this.GroupBox2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void Form1_Load(object sender, System.EventArgs e)
		{
			try {
                // Anchoring all four sides makes the group boxes and the browser stretch with the
                // form; it is set here, after InitializeComponent has resumed layout.
                AxWebBrowser1.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
                GroupBox1.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
                GroupBox2.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
                GroupBox3.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
				// GoHome starts navigation to the control's home page; the combo box then shows
				// whatever LocationURL reports at that moment.
				AxWebBrowser1.GoHome();
				HelpProvider1.GetHelpString(this);
				ComboBox1.Text = AxWebBrowser1.LocationURL;
				StatusBar1.Panels[1].Text = "我的电脑";
			} catch (Exception ex) {
				// This is the VB runtime error pattern: SetProjectError records the exception in
				// the Err object, the message box shows it, and ClearProjectError resets Err. The
				// same three steps recur in each guarded handler.
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem2_Click(object sender, System.EventArgs e)
		{
			try {
				// InputBox returns an empty string when cancelled; that value still goes into the
				// combo box and on to Navigate, and any exception from either lands in the catch
				// below.
				string strPath = Interaction.InputBox("输入文档或文件夹的Internet地址，web浏览器将打开此地址", "打开", "", -1, -1);
				ComboBox1.Text = strPath;
				// Type.Missing fills the four optional COM parameters, passed by ref as the
				// interop signature requires, so the control uses its defaults for them.
				object missing = Type.Missing;
                AxWebBrowser1.Navigate(strPath, ref missing, ref missing, ref missing, ref missing);
			} catch (Exception e1) {
				ProjectData.SetProjectError(e1);
				Interaction.MsgBox(e1.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem3_Click(object sender, System.EventArgs e)
		{
            // Ends the whole application through the VB runtime rather than just closing this
            // form.
            ProjectData.EndApp();
		}

		private void MenuItem6_Click(object sender, System.EventArgs e)
		{
			try {
				// Errors raised by the control surface in a message box here instead of ending the
				// program.
				AxWebBrowser1.GoBack();
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem7_Click(object sender, System.EventArgs e)
		{
			try {
				AxWebBrowser1.GoForward();
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem8_Click(object sender, System.EventArgs e)
		{
			try {
                AxWebBrowser1.GoHome();
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem9_Click(object sender, System.EventArgs e)
		{
			try {
				object missing = Type.Missing;
                // Navigates to the fixed address that is also the form's initial title and this
                // menu item's text.
                AxWebBrowser1.Navigate("about:blank", ref missing, ref missing, ref missing, ref missing);
			} catch (Exception e1) {
				ProjectData.SetProjectError(e1);
				Interaction.MsgBox(e1.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem10_Click(object sender, System.EventArgs e)
		{
			try {
				AxWebBrowser1.Stop();
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem11_Click(object sender, System.EventArgs e)
		{
			try {
				// CtlRefresh is the ActiveX wrapper's name for the control's Refresh; the prefix
				// keeps it apart from Control.Refresh, which would only repaint.
				AxWebBrowser1.CtlRefresh();
			} catch (Exception ex) {
				ProjectData.SetProjectError(ex);
				Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
				ProjectData.ClearProjectError();
			}
		}

		private void MenuItem16_Click(object sender, System.EventArgs e)
		{
			// Only points the user at F1. The help itself comes from HelpProvider1, whose
			// HelpNamespace and SetShowHelp(this, true) in InitializeComponent bind F1 on the form
			// to a help file.
			Interaction.MsgBox("请按F1查看帮助文件", MsgBoxStyle.OkOnly, null);
		}

		private void ToolBar1_ButtonClick(object sender, System.Windows.Forms.ToolBarButtonClickEventArgs e)
		{
			try {
                // Dispatch is by the button's Text, so each case must equal the Text given to
                // ToolBarButton1 through ToolBarButton6. A button whose text matches no case does
                // nothing, since there is no default. For example, ToolBarButton3's text leads to
                // MenuItem10_Click, which calls Stop.
                switch (e.Button.Text) {
                    case "后退":
                        // The clicked button is passed as sender. The menu handlers ignore sender
                        // and catch their own errors, so this outer catch sees only what escapes
                        // them.
                        MenuItem6_Click(e.Button, new System.EventArgs());
                        break;
                    case "前进":
                        MenuItem7_Click(e.Button, new System.EventArgs());
                        break;
                    case "停止":
                        MenuItem10_Click(e.Button, new System.EventArgs());
                        break;
                    case "刷新":
                        MenuItem11_Click(e.Button, new System.EventArgs());
                        break;
                    case "主页":
                        MenuItem8_Click(e.Button, new System.EventArgs());
                        break;
                    case "帮助":
                        MenuItem16_Click(e.Button, new System.EventArgs());
                        break;
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                // Err().Description is read after SetProjectError has stored this exception, so it
                // holds its message; swapping the two calls would show stale or empty text.
                MessageBox.Show(Information.Err().Description, "错误信息", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                ProjectData.ClearProjectError();
            }
        }

        private void Button1_Click(object sender, System.EventArgs e)
        {
            // The current text is taken as typed, with no checking or normalising, an empty string
            // included.
            URLstr = ComboBox1.Text;
            // The address joins the box's list, from which it can be chosen again.
            if (!ComboBox1.Items.Contains(URLstr))
                ComboBox1.Items.Add(URLstr);
            object missing = Type.Missing;
            AxWebBrowser1.Navigate(URLstr, ref missing, ref missing, ref missing, ref missing);
        }

        /// <summary>
        /// Runs on the UI thread at each tick. Every pass polls the browser afresh and rewrites the
        /// third panel with the current time, so nothing here depends on earlier ticks.
        /// </summary>
        private void Timer1_Tick(object sender, System.EventArgs e)
        {
            //显示标题
            if (AxWebBrowser1.Busy) {
                // While the control reports Busy, the first panel shows a loading notice and the
                // title follows LocationName as it changes.
                StatusBar1.Panels[0].Text = "正在打开...";
                this.Text = AxWebBrowser1.LocationName;
            } else {
                // Once the control is idle, the title shows the page name, and the first panel
                // shows name and URL joined by a space; a name N at address U gives "N U".
                this.Text = AxWebBrowser1.LocationName;
                StatusBar1.Panels[0].Text = " ";
                StatusBar1.Panels[0].Text = AxWebBrowser1.LocationName + " " + AxWebBrowser1.LocationURL;
            }
            //显示时间
            StatusBar1.Panels[2].Text = DateTime.Now.ToLongTimeString();
        }

        private void ComboBox1_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Only Enter ('\r') triggers navigation, and other keys reach the box unchanged.
            // Unlike Button1_Click, this path does not add the address to the list.
            if (e.KeyChar == '\r') {
                object missing = Type.Missing;
                AxWebBrowser1.Navigate(ComboBox1.Text, ref missing, ref missing, ref missing, ref missing);
            }
        }

        private void ComboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            object missing = Type.Missing;
            // Choosing an entry from the list, including one added by Button1_Click, navigates to
            // the box's current text.
            AxWebBrowser1.Navigate(ComboBox1.Text, ref missing, ref missing, ref missing, ref missing);
        }

    }

}

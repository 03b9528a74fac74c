Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtStop As System.Windows.Forms.Button
    Friend WithEvents BtPause As System.Windows.Forms.Button
    Friend WithEvents LbTk As System.Windows.Forms.Label
    Friend WithEvents BtPlay As System.Windows.Forms.Button
    Friend WithEvents TKProgress As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtStartUP As System.Windows.Forms.Button
    Friend WithEvents BtEndDown As System.Windows.Forms.Button
    Friend WithEvents BtEndUp As System.Windows.Forms.Button
    Friend WithEvents BtEnd As System.Windows.Forms.Button
    Friend WithEvents BtStart As System.Windows.Forms.Button
    Friend WithEvents BtStartDown As System.Windows.Forms.Button
    Friend WithEvents LbEnd As System.Windows.Forms.Label
    Friend WithEvents LbStart As System.Windows.Forms.Label
    Friend WithEvents BtBackStart As System.Windows.Forms.Button
    Friend WithEvents BtForward As System.Windows.Forms.Button
    Friend WithEvents BtBackWard As System.Windows.Forms.Button
    Friend WithEvents BtEqual As System.Windows.Forms.Button
    Friend WithEvents BtCircle As System.Windows.Forms.Button
    Friend WithEvents BtNormal As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtOpen As System.Windows.Forms.Button
    Friend WithEvents BtSave As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LbFlash As System.Windows.Forms.Label
    Friend WithEvents LbRate As System.Windows.Forms.Label
    Friend WithEvents LbFile As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RbtBalance As System.Windows.Forms.RadioButton
    Friend WithEvents RbtRight As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLeft As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkShowTips As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents NUDInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuOpenListen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSaveListen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuStart1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEnd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPlay As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuBackStart As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEqual As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuBackward As System.Windows.Forms.MenuItem
    Friend WithEvents MenuForward As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents AxMediaPlayer1 As AxMediaPlayer.AxMediaPlayer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LbTk = New System.Windows.Forms.Label
        Me.BtPause = New System.Windows.Forms.Button
        Me.BtStop = New System.Windows.Forms.Button
        Me.BtPlay = New System.Windows.Forms.Button
        Me.TKProgress = New System.Windows.Forms.TrackBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BtEqual = New System.Windows.Forms.Button
        Me.BtForward = New System.Windows.Forms.Button
        Me.BtBackWard = New System.Windows.Forms.Button
        Me.BtStartDown = New System.Windows.Forms.Button
        Me.BtEndDown = New System.Windows.Forms.Button
        Me.BtEndUp = New System.Windows.Forms.Button
        Me.BtStartUP = New System.Windows.Forms.Button
        Me.BtEnd = New System.Windows.Forms.Button
        Me.BtStart = New System.Windows.Forms.Button
        Me.LbEnd = New System.Windows.Forms.Label
        Me.LbStart = New System.Windows.Forms.Label
        Me.BtCircle = New System.Windows.Forms.Button
        Me.BtNormal = New System.Windows.Forms.Button
        Me.BtBackStart = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LbFlash = New System.Windows.Forms.Label
        Me.LbFile = New System.Windows.Forms.Label
        Me.LbRate = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtOpen = New System.Windows.Forms.Button
        Me.BtSave = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RbtBalance = New System.Windows.Forms.RadioButton
        Me.RbtRight = New System.Windows.Forms.RadioButton
        Me.RbtLeft = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ChkShowTips = New System.Windows.Forms.CheckBox
        Me.ChkTopMost = New System.Windows.Forms.CheckBox
        Me.NUDInterval = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuFile = New System.Windows.Forms.MenuItem
        Me.MenuOpen = New System.Windows.Forms.MenuItem
        Me.MenuList = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuOpenListen = New System.Windows.Forms.MenuItem
        Me.MenuSaveListen = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuStart1 = New System.Windows.Forms.MenuItem
        Me.MenuEnd = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuPlay = New System.Windows.Forms.MenuItem
        Me.MenuPause = New System.Windows.Forms.MenuItem
        Me.MenuBackStart = New System.Windows.Forms.MenuItem
        Me.MenuEqual = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuBackward = New System.Windows.Forms.MenuItem
        Me.MenuForward = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuAbout = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.AxMediaPlayer1 = New AxMediaPlayer.AxMediaPlayer
        Me.GroupBox1.SuspendLayout()
        CType(Me.TKProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NUDInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LbTk)
        Me.GroupBox1.Controls.Add(Me.BtPause)
        Me.GroupBox1.Controls.Add(Me.BtStop)
        Me.GroupBox1.Controls.Add(Me.BtPlay)
        Me.GroupBox1.Controls.Add(Me.TKProgress)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本播放区"
        '
        'LbTk
        '
        Me.LbTk.BackColor = System.Drawing.Color.MediumBlue
        Me.LbTk.Location = New System.Drawing.Point(128, 48)
        Me.LbTk.Name = "LbTk"
        Me.LbTk.Size = New System.Drawing.Size(224, 3)
        Me.LbTk.TabIndex = 9
        '
        'BtPause
        '
        Me.BtPause.BackColor = System.Drawing.SystemColors.GrayText
        Me.BtPause.Image = CType(resources.GetObject("BtPause.Image"), System.Drawing.Image)
        Me.BtPause.Location = New System.Drawing.Point(72, 24)
        Me.BtPause.Name = "BtPause"
        Me.BtPause.Size = New System.Drawing.Size(32, 24)
        Me.BtPause.TabIndex = 2
        '
        'BtStop
        '
        Me.BtStop.BackColor = System.Drawing.SystemColors.GrayText
        Me.BtStop.Image = CType(resources.GetObject("BtStop.Image"), System.Drawing.Image)
        Me.BtStop.Location = New System.Drawing.Point(40, 24)
        Me.BtStop.Name = "BtStop"
        Me.BtStop.Size = New System.Drawing.Size(32, 24)
        Me.BtStop.TabIndex = 1
        Me.BtStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtPlay
        '
        Me.BtPlay.BackColor = System.Drawing.SystemColors.GrayText
        Me.BtPlay.Image = CType(resources.GetObject("BtPlay.Image"), System.Drawing.Image)
        Me.BtPlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtPlay.Location = New System.Drawing.Point(8, 24)
        Me.BtPlay.Name = "BtPlay"
        Me.BtPlay.Size = New System.Drawing.Size(32, 24)
        Me.BtPlay.TabIndex = 0
        '
        'TKProgress
        '
        Me.TKProgress.Location = New System.Drawing.Point(120, 16)
        Me.TKProgress.Name = "TKProgress"
        Me.TKProgress.Size = New System.Drawing.Size(240, 45)
        Me.TKProgress.TabIndex = 3
        Me.TKProgress.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtEqual)
        Me.GroupBox2.Controls.Add(Me.BtForward)
        Me.GroupBox2.Controls.Add(Me.BtBackWard)
        Me.GroupBox2.Controls.Add(Me.BtStartDown)
        Me.GroupBox2.Controls.Add(Me.BtEndDown)
        Me.GroupBox2.Controls.Add(Me.BtEndUp)
        Me.GroupBox2.Controls.Add(Me.BtStartUP)
        Me.GroupBox2.Controls.Add(Me.BtEnd)
        Me.GroupBox2.Controls.Add(Me.BtStart)
        Me.GroupBox2.Controls.Add(Me.LbEnd)
        Me.GroupBox2.Controls.Add(Me.LbStart)
        Me.GroupBox2.Controls.Add(Me.BtCircle)
        Me.GroupBox2.Controls.Add(Me.BtNormal)
        Me.GroupBox2.Controls.Add(Me.BtBackStart)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 96)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "录音区"
        '
        'BtEqual
        '
        Me.BtEqual.Location = New System.Drawing.Point(200, 56)
        Me.BtEqual.Name = "BtEqual"
        Me.BtEqual.Size = New System.Drawing.Size(56, 32)
        Me.BtEqual.TabIndex = 12
        Me.BtEqual.Text = "跳进"
        '
        'BtForward
        '
        Me.BtForward.Image = CType(resources.GetObject("BtForward.Image"), System.Drawing.Image)
        Me.BtForward.Location = New System.Drawing.Point(120, 56)
        Me.BtForward.Name = "BtForward"
        Me.BtForward.Size = New System.Drawing.Size(56, 32)
        Me.BtForward.TabIndex = 10
        '
        'BtBackWard
        '
        Me.BtBackWard.Image = CType(resources.GetObject("BtBackWard.Image"), System.Drawing.Image)
        Me.BtBackWard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtBackWard.Location = New System.Drawing.Point(64, 56)
        Me.BtBackWard.Name = "BtBackWard"
        Me.BtBackWard.Size = New System.Drawing.Size(56, 32)
        Me.BtBackWard.TabIndex = 9
        '
        'BtStartDown
        '
        Me.BtStartDown.Image = CType(resources.GetObject("BtStartDown.Image"), System.Drawing.Image)
        Me.BtStartDown.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtStartDown.Location = New System.Drawing.Point(152, 32)
        Me.BtStartDown.Name = "BtStartDown"
        Me.BtStartDown.Size = New System.Drawing.Size(16, 16)
        Me.BtStartDown.TabIndex = 8
        '
        'BtEndDown
        '
        Me.BtEndDown.Image = CType(resources.GetObject("BtEndDown.Image"), System.Drawing.Image)
        Me.BtEndDown.Location = New System.Drawing.Point(200, 32)
        Me.BtEndDown.Name = "BtEndDown"
        Me.BtEndDown.Size = New System.Drawing.Size(16, 16)
        Me.BtEndDown.TabIndex = 7
        '
        'BtEndUp
        '
        Me.BtEndUp.Image = CType(resources.GetObject("BtEndUp.Image"), System.Drawing.Image)
        Me.BtEndUp.Location = New System.Drawing.Point(200, 16)
        Me.BtEndUp.Name = "BtEndUp"
        Me.BtEndUp.Size = New System.Drawing.Size(16, 16)
        Me.BtEndUp.TabIndex = 6
        '
        'BtStartUP
        '
        Me.BtStartUP.Image = CType(resources.GetObject("BtStartUP.Image"), System.Drawing.Image)
        Me.BtStartUP.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtStartUP.Location = New System.Drawing.Point(152, 16)
        Me.BtStartUP.Name = "BtStartUP"
        Me.BtStartUP.Size = New System.Drawing.Size(16, 16)
        Me.BtStartUP.TabIndex = 4
        '
        'BtEnd
        '
        Me.BtEnd.Image = CType(resources.GetObject("BtEnd.Image"), System.Drawing.Image)
        Me.BtEnd.Location = New System.Drawing.Point(216, 16)
        Me.BtEnd.Name = "BtEnd"
        Me.BtEnd.Size = New System.Drawing.Size(56, 32)
        Me.BtEnd.TabIndex = 3
        '
        'BtStart
        '
        Me.BtStart.Image = CType(resources.GetObject("BtStart.Image"), System.Drawing.Image)
        Me.BtStart.Location = New System.Drawing.Point(96, 16)
        Me.BtStart.Name = "BtStart"
        Me.BtStart.Size = New System.Drawing.Size(56, 32)
        Me.BtStart.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.BtStart, "左键按下开始，右键按下取消")
        '
        'LbEnd
        '
        Me.LbEnd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LbEnd.Location = New System.Drawing.Point(288, 16)
        Me.LbEnd.Name = "LbEnd"
        Me.LbEnd.Size = New System.Drawing.Size(72, 32)
        Me.LbEnd.TabIndex = 1
        Me.LbEnd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbStart
        '
        Me.LbStart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LbStart.Location = New System.Drawing.Point(8, 16)
        Me.LbStart.Name = "LbStart"
        Me.LbStart.Size = New System.Drawing.Size(72, 32)
        Me.LbStart.TabIndex = 0
        Me.LbStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtCircle
        '
        Me.BtCircle.Location = New System.Drawing.Point(312, 56)
        Me.BtCircle.Name = "BtCircle"
        Me.BtCircle.Size = New System.Drawing.Size(56, 32)
        Me.BtCircle.TabIndex = 11
        Me.BtCircle.Text = "循环"
        '
        'BtNormal
        '
        Me.BtNormal.Location = New System.Drawing.Point(256, 56)
        Me.BtNormal.Name = "BtNormal"
        Me.BtNormal.Size = New System.Drawing.Size(56, 32)
        Me.BtNormal.TabIndex = 10
        Me.BtNormal.Text = "正常"
        '
        'BtBackStart
        '
        Me.BtBackStart.Image = CType(resources.GetObject("BtBackStart.Image"), System.Drawing.Image)
        Me.BtBackStart.Location = New System.Drawing.Point(8, 56)
        Me.BtBackStart.Name = "BtBackStart"
        Me.BtBackStart.Size = New System.Drawing.Size(56, 32)
        Me.BtBackStart.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LbFlash)
        Me.GroupBox3.Controls.Add(Me.LbFile)
        Me.GroupBox3.Controls.Add(Me.LbRate)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(376, 40)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'LbFlash
        '
        Me.LbFlash.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LbFlash.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LbFlash.ForeColor = System.Drawing.Color.Lime
        Me.LbFlash.Location = New System.Drawing.Point(144, 8)
        Me.LbFlash.Name = "LbFlash"
        Me.LbFlash.Size = New System.Drawing.Size(72, 32)
        Me.LbFlash.TabIndex = 1
        Me.LbFlash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbFile
        '
        Me.LbFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LbFile.Location = New System.Drawing.Point(0, 8)
        Me.LbFile.Name = "LbFile"
        Me.LbFile.Size = New System.Drawing.Size(144, 32)
        Me.LbFile.TabIndex = 0
        Me.LbFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbRate
        '
        Me.LbRate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LbRate.Location = New System.Drawing.Point(216, 8)
        Me.LbRate.Name = "LbRate"
        Me.LbRate.Size = New System.Drawing.Size(160, 32)
        Me.LbRate.TabIndex = 4
        Me.LbRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 232)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(192, 120)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "录音信息记录"
        '
        'BtOpen
        '
        Me.BtOpen.Location = New System.Drawing.Point(16, 352)
        Me.BtOpen.Name = "BtOpen"
        Me.BtOpen.Size = New System.Drawing.Size(48, 24)
        Me.BtOpen.TabIndex = 6
        Me.BtOpen.Text = "打开"
        '
        'BtSave
        '
        Me.BtSave.Location = New System.Drawing.Point(64, 352)
        Me.BtSave.Name = "BtSave"
        Me.BtSave.Size = New System.Drawing.Size(48, 24)
        Me.BtSave.TabIndex = 7
        Me.BtSave.Text = "保存"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(120, 352)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 24)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "字体"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 352)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 24)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "背景"
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "G:\My Documents\PC复读机\bin\PC复读机Help.chm"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'RbtBalance
        '
        Me.RbtBalance.Location = New System.Drawing.Point(24, 48)
        Me.RbtBalance.Name = "RbtBalance"
        Me.RbtBalance.TabIndex = 8
        Me.RbtBalance.Text = "平衡声道"
        '
        'RbtRight
        '
        Me.RbtRight.Location = New System.Drawing.Point(24, 80)
        Me.RbtRight.Name = "RbtRight"
        Me.RbtRight.Size = New System.Drawing.Size(72, 24)
        Me.RbtRight.TabIndex = 7
        Me.RbtRight.Text = "右声道"
        '
        'RbtLeft
        '
        Me.RbtLeft.Location = New System.Drawing.Point(24, 16)
        Me.RbtLeft.Name = "RbtLeft"
        Me.RbtLeft.Size = New System.Drawing.Size(88, 24)
        Me.RbtLeft.TabIndex = 6
        Me.RbtLeft.Text = "左声道"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RbtBalance)
        Me.GroupBox9.Controls.Add(Me.RbtRight)
        Me.GroupBox9.Controls.Add(Me.RbtLeft)
        Me.GroupBox9.Location = New System.Drawing.Point(224, 232)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(168, 112)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "声道控制"
        '
        'ChkShowTips
        '
        Me.ChkShowTips.Location = New System.Drawing.Point(320, 208)
        Me.ChkShowTips.Name = "ChkShowTips"
        Me.ChkShowTips.Size = New System.Drawing.Size(80, 24)
        Me.ChkShowTips.TabIndex = 10
        Me.ChkShowTips.Text = "显示提示"
        '
        'ChkTopMost
        '
        Me.ChkTopMost.Location = New System.Drawing.Point(224, 208)
        Me.ChkTopMost.Name = "ChkTopMost"
        Me.ChkTopMost.TabIndex = 9
        Me.ChkTopMost.Text = "窗体总在最前"
        '
        'NUDInterval
        '
        Me.NUDInterval.Location = New System.Drawing.Point(344, 352)
        Me.NUDInterval.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUDInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDInterval.Name = "NUDInterval"
        Me.NUDInterval.Size = New System.Drawing.Size(32, 21)
        Me.NUDInterval.TabIndex = 15
        Me.NUDInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(224, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "前进后退键时间间隔"
        '
        'MenuFile
        '
        Me.MenuFile.Index = 0
        Me.MenuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuOpen, Me.MenuList, Me.MenuItem1, Me.MenuOpenListen, Me.MenuSaveListen, Me.MenuItem2, Me.MenuItem3})
        Me.MenuFile.Text = " 文件(&F)"
        '
        'MenuOpen
        '
        Me.MenuOpen.Index = 0
        Me.MenuOpen.Text = "打开文件"
        '
        'MenuList
        '
        Me.MenuList.Index = 1
        Me.MenuList.Text = "历史文件"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'MenuOpenListen
        '
        Me.MenuOpenListen.Index = 3
        Me.MenuOpenListen.Text = "打开文本记录"
        '
        'MenuSaveListen
        '
        Me.MenuSaveListen.Index = 4
        Me.MenuSaveListen.Text = "保存文本记录"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 6
        Me.MenuItem3.Text = "退出"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuStart1, Me.MenuEnd, Me.MenuItem12, Me.MenuPlay, Me.MenuPause, Me.MenuBackStart, Me.MenuEqual, Me.MenuItem15, Me.MenuBackward, Me.MenuForward})
        Me.MenuItem8.Text = "操作(&O)"
        '
        'MenuStart1
        '
        Me.MenuStart1.Index = 0
        Me.MenuStart1.Text = "开始录音"
        '
        'MenuEnd
        '
        Me.MenuEnd.Index = 1
        Me.MenuEnd.Text = "结束录音"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Text = "-"
        '
        'MenuPlay
        '
        Me.MenuPlay.Index = 3
        Me.MenuPlay.Text = "播放"
        '
        'MenuPause
        '
        Me.MenuPause.Index = 4
        Me.MenuPause.Text = "暂停"
        '
        'MenuBackStart
        '
        Me.MenuBackStart.Index = 5
        Me.MenuBackStart.Text = "回录音开始点"
        '
        'MenuEqual
        '
        Me.MenuEqual.Index = 6
        Me.MenuEqual.Text = "等距离前移"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 7
        Me.MenuItem15.Text = "-"
        '
        'MenuBackward
        '
        Me.MenuBackward.Index = 8
        Me.MenuBackward.Text = "后退"
        '
        'MenuForward
        '
        Me.MenuForward.Index = 9
        Me.MenuForward.Text = "前进"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAbout})
        Me.MenuItem7.Text = "帮助(&H)"
        '
        'MenuAbout
        '
        Me.MenuAbout.Index = 0
        Me.MenuAbout.Text = "关于本例程序"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFile, Me.MenuItem8, Me.MenuItem7})
        '
        'AxMediaPlayer1
        '
        Me.AxMediaPlayer1.Location = New System.Drawing.Point(40, 248)
        Me.AxMediaPlayer1.Name = "AxMediaPlayer1"
        Me.AxMediaPlayer1.OcxState = CType(resources.GetObject("AxMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMediaPlayer1.Size = New System.Drawing.Size(144, 88)
        Me.AxMediaPlayer1.TabIndex = 1
        Me.AxMediaPlayer1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(408, 385)
        Me.Controls.Add(Me.NUDInterval)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BtSave)
        Me.Controls.Add(Me.BtOpen)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxMediaPlayer1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ChkShowTips)
        Me.Controls.Add(Me.ChkTopMost)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "多媒体播放器"
        Me.ToolTip1.SetToolTip(Me, "左键按下开始，右键按下取消")
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TKProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.NUDInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

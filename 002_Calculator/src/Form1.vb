Option Strict Off
Option Explicit On 
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent runs. Code that touches a
    ''' control must come after this call, never before it.
    ''' </summary>
    Public Sub New()
        ' The base Form constructor has to finish first, so the form's Controls collection exists
        ' before InitializeComponent adds TabControl1 to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Releases the designer's component container along with the form. Controls placed on the form
    ''' are disposed by the base class, not here.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on an explicit Dispose. On the finalizer path they may
        ' already be gone, so they must be left alone.
        If disposing Then
            ' The designer creates components only when the form has non-control components such
            ' as timers or tooltips. Without this check a form with none would throw here.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call comes last so the form's own container is emptied before the base class
        ' tears down the window and its child controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Nothing in InitializeComponent assigns this container, so it stays Nothing and the check in
    ''' Dispose skips it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public controls can be reached from outside the assembly, while Friend ones stay inside the
    ''' project. Changing a modifier changes what other code is able to reach.
    ''' </summary>
    Public WithEvents txtLogBase As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box sits on the statistics page, not the calculator page, and BtAnalysis_Click fills it
    ''' from the Max string the service returns.
    ''' </summary>
    Public WithEvents TextMax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Docked to fill the client area, it holds three pages: the calculator, the statistics tools
    ''' and the function reference labels.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents fraEntry As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The expression is sent as typed, with no parsing or checks on this side. Moving focus into
    ''' this box is the only step that enables the Calculate and Reset buttons.
    ''' </summary>
    Public WithEvents txtEntry As System.Windows.Forms.TextBox
    Public WithEvents fraAnswer As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The button starts disabled and only txtEntry_Enter turns it on, so a user must enter the
    ''' expression box before the first calculation.
    ''' </summary>
    Public WithEvents BtCalculate As System.Windows.Forms.Button
    Public WithEvents fraDecimal As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DomainUpDown holds a list of items, so its Text and SelectedItem are strings, not numbers.
    ''' Any decimal-place count taken from it has to be parsed.
    ''' </summary>
    Friend WithEvents DecimalUpDown As System.Windows.Forms.DomainUpDown
    ''' <summary>
    ''' The four base buttons share this GroupBox, so checking one clears the others automatically.
    ''' Each uncheck still raises CheckedChanged, which the handlers ignore.
    ''' </summary>
    Public WithEvents fraAnsType As System.Windows.Forms.GroupBox
    Public WithEvents RbtHex As System.Windows.Forms.RadioButton
    Public WithEvents RbtOct As System.Windows.Forms.RadioButton
    Public WithEvents RbtBin As System.Windows.Forms.RadioButton
    Public WithEvents RbtDec As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' txtLogBase starts as the text "10" and goes to the service as a string, so a non-numeric
    ''' base is not caught here.
    ''' </summary>
    Public WithEvents fraLogBase As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RbtDegree and RbtRadian share this container, so exactly one stays checked once the user
    ''' picks. RbtDegree starts checked to match the initial flag values.
    ''' </summary>
    Public WithEvents fraAngMode As System.Windows.Forms.GroupBox
    Public WithEvents RbtRadian As System.Windows.Forms.RadioButton
    Public WithEvents RbtDegree As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This box is read-only and multiline, and it grows with every calculation because new results
    ''' are prepended rather than replacing old ones.
    ''' </summary>
    Public WithEvents txtAnswer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Every result box on this page is read-only and filled only by BtAnalysis_Click. The clear
    ''' button empties TextList and nothing else.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TextDiv As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TextMed As System.Windows.Forms.TextBox
    Friend WithEvents BtReset As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

#End Region
    ''' <summary>
    ''' These fields start in degree mode, as RbtDegree starts checked: radmod True (arguments in
    ''' degrees) and angmod True (inverse answers in degrees).
    ''' </summary>
    Dim radmod As Boolean = True
    ''' <summary>
    ''' This flag is passed as the AngMod argument of CalculateEntry, and radmod is passed as
    ''' RadMod.
    ''' </summary>
    Dim angmod As Boolean = True
    ''' <summary>
    ''' This string is passed as the last argument of CalculateEntry. The base handlers set it to
    ''' "Bin", "Hex" or "Oct", and RbtDec puts back this starting value. For example, checking Hex
    ''' and then Dec leaves it as it was at startup.
    ''' </summary>
    Dim Basemod As String = ""


End Class

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' WithEvents lets handlers elsewhere in the partial class attach through Handles clauses, so
	''' renaming or removing one of these fields breaks any clause that names it.
	''' </summary>
	Public WithEvents BtClear As System.Windows.Forms.Button
    Public WithEvents TextVar As System.Windows.Forms.TextBox
    Public WithEvents TextSample As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box receives the SumX2 field, while TextSum, placed beside it, receives SumX.
    ''' </summary>
    Public WithEvents TextSum2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box receives the Xmod field of the statistics result.
    ''' </summary>
    Public WithEvents TextMod As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents BtAnalysis As System.Windows.Forms.Button
	Public WithEvents TextStVar As System.Windows.Forms.TextBox
	Public WithEvents TextSum As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents TextMin As System.Windows.Forms.TextBox
    Public WithEvents TextMean As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextList and the result boxes are Public fields, so code outside the form can read or
    ''' overwrite them directly.
    ''' </summary>
    Public WithEvents TextList As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box receives the StErr field and sits in the bottom row with max, median and deviation.
    ''' </summary>
    Public WithEvents TextStErr As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numeric suffixes on the syntax frames and labels do not follow declaration order (32,
    ''' 30, 29, then 4, 3, 2), so nothing should assume they run in sequence.
    ''' </summary>
    Public WithEvents _fraSyntax_6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The labels inside the _fraSyntax_ frames are static reference text on the third tab. No
    ''' handler in this class reads or changes them.
    ''' </summary>
    Public WithEvents _lblSyntax_0 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_1 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_27 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_28 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Within _fraSyntax_1 the rows are placed by Location, not by suffix: _lblSyntax_2 is the top
    ''' row (cos) and _lblSyntax_32 the bottom one (tan).
    ''' </summary>
    Public WithEvents _lblSyntax_32 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_30 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_29 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_4 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_3 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_2 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_0 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_1 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_2 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_3 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_4 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_5 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_2 As System.Windows.Forms.GroupBox
	Public WithEvents _lblSyntax_7 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_8 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_9 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_10 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_11 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_12 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_6 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_7 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_8 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_9 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_10 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_11 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_3 As System.Windows.Forms.GroupBox
	Public WithEvents _lblSyntax_19 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_20 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_21 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_22 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_23 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_24 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_12 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_13 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_14 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_15 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_16 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_17 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_4 As System.Windows.Forms.GroupBox
	Public WithEvents _lblSyntax_13 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_14 As System.Windows.Forms.Label
	Public WithEvents _lblSyntax_15 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_16 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_17 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_18 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_18 As System.Windows.Forms.Label
#End Region 
End Class

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each WithEvents field reattaches its Handles-clause handlers when reassigned, so a
    ''' replacement control must be assigned to the field to receive them.
    ''' </summary>
    Public WithEvents _lblSyntaxDescrip_20 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_21 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_22 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_23 As System.Windows.Forms.Label
    ''' <summary>
    ''' This frame lists ln and log. The log entry relies on the base typed in txtLogBase on the
    ''' calculator page.
    ''' </summary>
    Public WithEvents _fraSyntax_5 As System.Windows.Forms.GroupBox
    Public WithEvents _lblSyntax_25 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_26 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_24 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_25 As System.Windows.Forms.Label
    ''' <summary>
    ''' This frame lists abs, ans, e, pi, rnd and sr with their descriptions. Its Text repeats the
    ''' title of _fraSyntax_6.
    ''' </summary>
    Public WithEvents fraTrig As System.Windows.Forms.GroupBox
    Public WithEvents _lblSyntax_5 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_6 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_28 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_31 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_30 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_31 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_32 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_29 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_27 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_33 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_26 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_33 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_19 As System.Windows.Forms.Label

#End Region


End Class

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.fraEntry = New System.Windows.Forms.GroupBox
        Me.txtEntry = New System.Windows.Forms.TextBox
        Me.fraAnswer = New System.Windows.Forms.GroupBox
        Me.BtReset = New System.Windows.Forms.Button
        Me.BtCalculate = New System.Windows.Forms.Button
        Me.fraDecimal = New System.Windows.Forms.GroupBox
        Me.DecimalUpDown = New System.Windows.Forms.DomainUpDown
        Me.fraAnsType = New System.Windows.Forms.GroupBox
        Me.RbtHex = New System.Windows.Forms.RadioButton
        Me.RbtOct = New System.Windows.Forms.RadioButton
        Me.RbtBin = New System.Windows.Forms.RadioButton
        Me.RbtDec = New System.Windows.Forms.RadioButton
        Me.fraLogBase = New System.Windows.Forms.GroupBox
        Me.txtLogBase = New System.Windows.Forms.TextBox
        Me.fraAngMode = New System.Windows.Forms.GroupBox
        Me.RbtRadian = New System.Windows.Forms.RadioButton
        Me.RbtDegree = New System.Windows.Forms.RadioButton
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextDiv = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextMed = New System.Windows.Forms.TextBox
        Me.TextMax = New System.Windows.Forms.TextBox
        Me.BtClear = New System.Windows.Forms.Button
        Me.TextVar = New System.Windows.Forms.TextBox
        Me.TextSample = New System.Windows.Forms.TextBox
        Me.TextSum2 = New System.Windows.Forms.TextBox
        Me.TextMod = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtAnalysis = New System.Windows.Forms.Button
        Me.TextStVar = New System.Windows.Forms.TextBox
        Me.TextSum = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextMin = New System.Windows.Forms.TextBox
        Me.TextMean = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextList = New System.Windows.Forms.TextBox
        Me.TextStErr = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me._fraSyntax_6 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_0 = New System.Windows.Forms.Label
        Me._lblSyntax_1 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_27 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_28 = New System.Windows.Forms.Label
        Me._fraSyntax_1 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_32 = New System.Windows.Forms.Label
        Me._lblSyntax_30 = New System.Windows.Forms.Label
        Me._lblSyntax_29 = New System.Windows.Forms.Label
        Me._lblSyntax_4 = New System.Windows.Forms.Label
        Me._lblSyntax_3 = New System.Windows.Forms.Label
        Me._lblSyntax_2 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_0 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_1 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_2 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_3 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_4 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_5 = New System.Windows.Forms.Label
        Me._fraSyntax_2 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_7 = New System.Windows.Forms.Label
        Me._lblSyntax_8 = New System.Windows.Forms.Label
        Me._lblSyntax_9 = New System.Windows.Forms.Label
        Me._lblSyntax_10 = New System.Windows.Forms.Label
        Me._lblSyntax_11 = New System.Windows.Forms.Label
        Me._lblSyntax_12 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_6 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_7 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_8 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_9 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_10 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_11 = New System.Windows.Forms.Label
        Me._fraSyntax_3 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_19 = New System.Windows.Forms.Label
        Me._lblSyntax_20 = New System.Windows.Forms.Label
        Me._lblSyntax_21 = New System.Windows.Forms.Label
        Me._lblSyntax_22 = New System.Windows.Forms.Label
        Me._lblSyntax_23 = New System.Windows.Forms.Label
        Me._lblSyntax_24 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_12 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_13 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_14 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_15 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_16 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_17 = New System.Windows.Forms.Label
        Me._fraSyntax_4 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_13 = New System.Windows.Forms.Label
        Me._lblSyntax_14 = New System.Windows.Forms.Label
        Me._lblSyntax_15 = New System.Windows.Forms.Label
        Me._lblSyntax_16 = New System.Windows.Forms.Label
        Me._lblSyntax_17 = New System.Windows.Forms.Label
        Me._lblSyntax_18 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_18 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_19 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_20 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_21 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_22 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_23 = New System.Windows.Forms.Label
        Me._fraSyntax_5 = New System.Windows.Forms.GroupBox
        Me._lblSyntax_25 = New System.Windows.Forms.Label
        Me._lblSyntax_26 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_24 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_25 = New System.Windows.Forms.Label
        Me.fraTrig = New System.Windows.Forms.GroupBox
        Me._lblSyntax_5 = New System.Windows.Forms.Label
        Me._lblSyntax_6 = New System.Windows.Forms.Label
        Me._lblSyntax_28 = New System.Windows.Forms.Label
        Me._lblSyntax_31 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_30 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_31 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_32 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_29 = New System.Windows.Forms.Label
        Me._lblSyntax_27 = New System.Windows.Forms.Label
        Me._lblSyntax_33 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_26 = New System.Windows.Forms.Label
        Me._lblSyntaxDescrip_33 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.fraEntry.SuspendLayout()
        Me.fraAnswer.SuspendLayout()
        Me.fraDecimal.SuspendLayout()
        Me.fraAnsType.SuspendLayout()
        Me.fraLogBase.SuspendLayout()
        Me.fraAngMode.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me._fraSyntax_6.SuspendLayout()
        Me._fraSyntax_1.SuspendLayout()
        Me._fraSyntax_2.SuspendLayout()
        Me._fraSyntax_3.SuspendLayout()
        Me._fraSyntax_4.SuspendLayout()
        Me._fraSyntax_5.SuspendLayout()
        Me.fraTrig.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(552, 334)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.fraEntry)
        Me.TabPage1.Controls.Add(Me.fraAnswer)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(544, 309)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "计算器"
        '
        'fraEntry
        '
        Me.fraEntry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.fraEntry.BackColor = System.Drawing.SystemColors.Control
        Me.fraEntry.Controls.Add(Me.txtEntry)
        Me.fraEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEntry.Location = New System.Drawing.Point(12, 24)
        Me.fraEntry.Name = "fraEntry"
        Me.fraEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEntry.Size = New System.Drawing.Size(520, 57)
        Me.fraEntry.TabIndex = 16
        Me.fraEntry.TabStop = False
        Me.fraEntry.Text = "输入计算公式"
        '
        'txtEntry
        '
        Me.txtEntry.AcceptsReturn = True
        Me.txtEntry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtEntry.AutoSize = False
        Me.txtEntry.BackColor = System.Drawing.SystemColors.Window
        Me.txtEntry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEntry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEntry.Location = New System.Drawing.Point(8, 16)
        Me.txtEntry.MaxLength = 0
        Me.txtEntry.Name = "txtEntry"
        Me.txtEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEntry.Size = New System.Drawing.Size(504, 35)
        Me.txtEntry.TabIndex = 0
        Me.txtEntry.Text = ""
        '
        'fraAnswer
        '
        Me.fraAnswer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.fraAnswer.BackColor = System.Drawing.SystemColors.Control
        Me.fraAnswer.Controls.Add(Me.BtReset)
        Me.fraAnswer.Controls.Add(Me.BtCalculate)
        Me.fraAnswer.Controls.Add(Me.fraDecimal)
        Me.fraAnswer.Controls.Add(Me.fraAnsType)
        Me.fraAnswer.Controls.Add(Me.fraLogBase)
        Me.fraAnswer.Controls.Add(Me.fraAngMode)
        Me.fraAnswer.Controls.Add(Me.txtAnswer)
        Me.fraAnswer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAnswer.Location = New System.Drawing.Point(12, 104)
        Me.fraAnswer.Name = "fraAnswer"
        Me.fraAnswer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAnswer.Size = New System.Drawing.Size(520, 192)
        Me.fraAnswer.TabIndex = 15
        Me.fraAnswer.TabStop = False
        Me.fraAnswer.Text = "计算结果"
        '
        'BtReset
        '
        Me.BtReset.Enabled = False
        Me.BtReset.Location = New System.Drawing.Point(208, 152)
        Me.BtReset.Name = "BtReset"
        Me.BtReset.Size = New System.Drawing.Size(72, 24)
        Me.BtReset.TabIndex = 27
        Me.BtReset.Text = "清零"
        '
        'BtCalculate
        '
        Me.BtCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.BtCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtCalculate.Enabled = False
        Me.BtCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtCalculate.Location = New System.Drawing.Point(208, 120)
        Me.BtCalculate.Name = "BtCalculate"
        Me.BtCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtCalculate.Size = New System.Drawing.Size(73, 24)
        Me.BtCalculate.TabIndex = 26
        Me.BtCalculate.Text = "计算"
        '
        'fraDecimal
        '
        Me.fraDecimal.BackColor = System.Drawing.SystemColors.Control
        Me.fraDecimal.Controls.Add(Me.DecimalUpDown)
        Me.fraDecimal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDecimal.Location = New System.Drawing.Point(304, 120)
        Me.fraDecimal.Name = "fraDecimal"
        Me.fraDecimal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDecimal.Size = New System.Drawing.Size(72, 57)
        Me.fraDecimal.TabIndex = 25
        Me.fraDecimal.TabStop = False
        Me.fraDecimal.Text = "有效数字"
        '
        'DecimalUpDown
        '
        Me.DecimalUpDown.Items.Add("10")
        Me.DecimalUpDown.Items.Add("9")
        Me.DecimalUpDown.Items.Add("8")
        Me.DecimalUpDown.Items.Add("7")
        Me.DecimalUpDown.Items.Add("6")
        Me.DecimalUpDown.Items.Add("5")
        Me.DecimalUpDown.Items.Add("4")
        Me.DecimalUpDown.Items.Add("3")
        Me.DecimalUpDown.Items.Add("2")
        Me.DecimalUpDown.Items.Add("1")
        Me.DecimalUpDown.Location = New System.Drawing.Point(24, 17)
        Me.DecimalUpDown.Name = "DecimalUpDown"
        Me.DecimalUpDown.Size = New System.Drawing.Size(32, 21)
        Me.DecimalUpDown.TabIndex = 0
        Me.DecimalUpDown.Text = "10"
        '
        'fraAnsType
        '
        Me.fraAnsType.BackColor = System.Drawing.SystemColors.Control
        Me.fraAnsType.Controls.Add(Me.RbtHex)
        Me.fraAnsType.Controls.Add(Me.RbtOct)
        Me.fraAnsType.Controls.Add(Me.RbtBin)
        Me.fraAnsType.Controls.Add(Me.RbtDec)
        Me.fraAnsType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAnsType.Location = New System.Drawing.Point(392, 120)
        Me.fraAnsType.Name = "fraAnsType"
        Me.fraAnsType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAnsType.Size = New System.Drawing.Size(113, 57)
        Me.fraAnsType.TabIndex = 24
        Me.fraAnsType.TabStop = False
        Me.fraAnsType.Text = "进制"
        '
        'RbtHex
        '
        Me.RbtHex.BackColor = System.Drawing.SystemColors.Control
        Me.RbtHex.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtHex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtHex.Location = New System.Drawing.Point(64, 16)
        Me.RbtHex.Name = "RbtHex"
        Me.RbtHex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtHex.Size = New System.Drawing.Size(44, 17)
        Me.RbtHex.TabIndex = 7
        Me.RbtHex.TabStop = True
        Me.RbtHex.Text = "Hex"
        '
        'RbtOct
        '
        Me.RbtOct.BackColor = System.Drawing.SystemColors.Control
        Me.RbtOct.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtOct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtOct.Location = New System.Drawing.Point(64, 33)
        Me.RbtOct.Name = "RbtOct"
        Me.RbtOct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtOct.Size = New System.Drawing.Size(44, 17)
        Me.RbtOct.TabIndex = 8
        Me.RbtOct.TabStop = True
        Me.RbtOct.Text = "Oct"
        '
        'RbtBin
        '
        Me.RbtBin.BackColor = System.Drawing.SystemColors.Control
        Me.RbtBin.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtBin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtBin.Location = New System.Drawing.Point(8, 33)
        Me.RbtBin.Name = "RbtBin"
        Me.RbtBin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtBin.Size = New System.Drawing.Size(44, 17)
        Me.RbtBin.TabIndex = 6
        Me.RbtBin.TabStop = True
        Me.RbtBin.Text = "Bin"
        '
        'RbtDec
        '
        Me.RbtDec.BackColor = System.Drawing.SystemColors.Control
        Me.RbtDec.Checked = True
        Me.RbtDec.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtDec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtDec.Location = New System.Drawing.Point(8, 16)
        Me.RbtDec.Name = "RbtDec"
        Me.RbtDec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtDec.Size = New System.Drawing.Size(44, 17)
        Me.RbtDec.TabIndex = 5
        Me.RbtDec.TabStop = True
        Me.RbtDec.Text = "Dec"
        '
        'fraLogBase
        '
        Me.fraLogBase.BackColor = System.Drawing.SystemColors.Control
        Me.fraLogBase.Controls.Add(Me.txtLogBase)
        Me.fraLogBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraLogBase.Location = New System.Drawing.Point(112, 120)
        Me.fraLogBase.Name = "fraLogBase"
        Me.fraLogBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLogBase.Size = New System.Drawing.Size(73, 57)
        Me.fraLogBase.TabIndex = 23
        Me.fraLogBase.TabStop = False
        Me.fraLogBase.Text = "对数底数"
        '
        'txtLogBase
        '
        Me.txtLogBase.AcceptsReturn = True
        Me.txtLogBase.AutoSize = False
        Me.txtLogBase.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogBase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLogBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLogBase.Location = New System.Drawing.Point(16, 24)
        Me.txtLogBase.MaxLength = 0
        Me.txtLogBase.Name = "txtLogBase"
        Me.txtLogBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLogBase.Size = New System.Drawing.Size(41, 19)
        Me.txtLogBase.TabIndex = 4
        Me.txtLogBase.Text = "10"
        Me.txtLogBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraAngMode
        '
        Me.fraAngMode.BackColor = System.Drawing.SystemColors.Control
        Me.fraAngMode.Controls.Add(Me.RbtRadian)
        Me.fraAngMode.Controls.Add(Me.RbtDegree)
        Me.fraAngMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAngMode.Location = New System.Drawing.Point(16, 120)
        Me.fraAngMode.Name = "fraAngMode"
        Me.fraAngMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAngMode.Size = New System.Drawing.Size(81, 57)
        Me.fraAngMode.TabIndex = 22
        Me.fraAngMode.TabStop = False
        Me.fraAngMode.Text = "角度"
        '
        'RbtRadian
        '
        Me.RbtRadian.BackColor = System.Drawing.SystemColors.Control
        Me.RbtRadian.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtRadian.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtRadian.Location = New System.Drawing.Point(8, 33)
        Me.RbtRadian.Name = "RbtRadian"
        Me.RbtRadian.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtRadian.Size = New System.Drawing.Size(60, 17)
        Me.RbtRadian.TabIndex = 3
        Me.RbtRadian.TabStop = True
        Me.RbtRadian.Text = "弧度"
        '
        'RbtDegree
        '
        Me.RbtDegree.BackColor = System.Drawing.SystemColors.Control
        Me.RbtDegree.Checked = True
        Me.RbtDegree.Cursor = System.Windows.Forms.Cursors.Default
        Me.RbtDegree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbtDegree.Location = New System.Drawing.Point(8, 16)
        Me.RbtDegree.Name = "RbtDegree"
        Me.RbtDegree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RbtDegree.Size = New System.Drawing.Size(60, 17)
        Me.RbtDegree.TabIndex = 2
        Me.RbtDegree.TabStop = True
        Me.RbtDegree.Text = "度数"
        '
        'txtAnswer
        '
        Me.txtAnswer.AcceptsReturn = True
        Me.txtAnswer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtAnswer.AutoSize = False
        Me.txtAnswer.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnswer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAnswer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAnswer.Location = New System.Drawing.Point(8, 32)
        Me.txtAnswer.MaxLength = 0
        Me.txtAnswer.Multiline = True
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.ReadOnly = True
        Me.txtAnswer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAnswer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnswer.Size = New System.Drawing.Size(504, 75)
        Me.txtAnswer.TabIndex = 1
        Me.txtAnswer.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextDiv)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.TextMed)
        Me.TabPage2.Controls.Add(Me.TextMax)
        Me.TabPage2.Controls.Add(Me.BtClear)
        Me.TabPage2.Controls.Add(Me.TextVar)
        Me.TabPage2.Controls.Add(Me.TextSample)
        Me.TabPage2.Controls.Add(Me.TextSum2)
        Me.TabPage2.Controls.Add(Me.TextMod)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.BtAnalysis)
        Me.TabPage2.Controls.Add(Me.TextStVar)
        Me.TabPage2.Controls.Add(Me.TextSum)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.TextMin)
        Me.TabPage2.Controls.Add(Me.TextMean)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.TextStErr)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(544, 309)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "统计功能"
        '
        'TextDiv
        '
        Me.TextDiv.AcceptsReturn = True
        Me.TextDiv.AutoSize = False
        Me.TextDiv.BackColor = System.Drawing.SystemColors.Window
        Me.TextDiv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextDiv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextDiv.Location = New System.Drawing.Point(422, 272)
        Me.TextDiv.MaxLength = 0
        Me.TextDiv.Name = "TextDiv"
        Me.TextDiv.ReadOnly = True
        Me.TextDiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextDiv.Size = New System.Drawing.Size(114, 24)
        Me.TextDiv.TabIndex = 113
        Me.TextDiv.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(424, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(35, 17)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "偏差:"
        '
        'TextMed
        '
        Me.TextMed.AcceptsReturn = True
        Me.TextMed.AutoSize = False
        Me.TextMed.BackColor = System.Drawing.SystemColors.Window
        Me.TextMed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMed.Location = New System.Drawing.Point(286, 272)
        Me.TextMed.MaxLength = 0
        Me.TextMed.Name = "TextMed"
        Me.TextMed.ReadOnly = True
        Me.TextMed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMed.Size = New System.Drawing.Size(114, 23)
        Me.TextMed.TabIndex = 106
        Me.TextMed.Text = ""
        '
        'TextMax
        '
        Me.TextMax.AcceptsReturn = True
        Me.TextMax.AutoSize = False
        Me.TextMax.BackColor = System.Drawing.SystemColors.Window
        Me.TextMax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMax.Location = New System.Drawing.Point(150, 272)
        Me.TextMax.MaxLength = 0
        Me.TextMax.Name = "TextMax"
        Me.TextMax.ReadOnly = True
        Me.TextMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMax.Size = New System.Drawing.Size(114, 24)
        Me.TextMax.TabIndex = 107
        Me.TextMax.Text = ""
        '
        'BtClear
        '
        Me.BtClear.BackColor = System.Drawing.SystemColors.Control
        Me.BtClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtClear.Location = New System.Drawing.Point(296, 96)
        Me.BtClear.Name = "BtClear"
        Me.BtClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtClear.Size = New System.Drawing.Size(93, 28)
        Me.BtClear.TabIndex = 110
        Me.BtClear.Text = "清除"
        '
        'TextVar
        '
        Me.TextVar.AcceptsReturn = True
        Me.TextVar.AutoSize = False
        Me.TextVar.BackColor = System.Drawing.SystemColors.Window
        Me.TextVar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextVar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextVar.Location = New System.Drawing.Point(285, 216)
        Me.TextVar.MaxLength = 0
        Me.TextVar.Name = "TextVar"
        Me.TextVar.ReadOnly = True
        Me.TextVar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextVar.Size = New System.Drawing.Size(114, 24)
        Me.TextVar.TabIndex = 101
        Me.TextVar.Text = ""
        '
        'TextSample
        '
        Me.TextSample.AcceptsReturn = True
        Me.TextSample.AutoSize = False
        Me.TextSample.BackColor = System.Drawing.SystemColors.Window
        Me.TextSample.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextSample.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextSample.Location = New System.Drawing.Point(18, 216)
        Me.TextSample.MaxLength = 0
        Me.TextSample.Name = "TextSample"
        Me.TextSample.ReadOnly = True
        Me.TextSample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextSample.Size = New System.Drawing.Size(114, 24)
        Me.TextSample.TabIndex = 100
        Me.TextSample.Text = ""
        '
        'TextSum2
        '
        Me.TextSum2.AcceptsReturn = True
        Me.TextSum2.AutoSize = False
        Me.TextSum2.BackColor = System.Drawing.SystemColors.Window
        Me.TextSum2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextSum2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextSum2.Location = New System.Drawing.Point(418, 160)
        Me.TextSum2.MaxLength = 0
        Me.TextSum2.Name = "TextSum2"
        Me.TextSum2.ReadOnly = True
        Me.TextSum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextSum2.Size = New System.Drawing.Size(114, 23)
        Me.TextSum2.TabIndex = 99
        Me.TextSum2.Text = ""
        '
        'TextMod
        '
        Me.TextMod.AcceptsReturn = True
        Me.TextMod.AutoSize = False
        Me.TextMod.BackColor = System.Drawing.SystemColors.Window
        Me.TextMod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMod.Location = New System.Drawing.Point(152, 160)
        Me.TextMod.MaxLength = 0
        Me.TextMod.Name = "TextMod"
        Me.TextMod.ReadOnly = True
        Me.TextMod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMod.Size = New System.Drawing.Size(114, 23)
        Me.TextMod.TabIndex = 97
        Me.TextMod.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "标准误差:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(152, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(23, 17)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "模:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(416, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(42, 17)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "平方和"
        '
        'BtAnalysis
        '
        Me.BtAnalysis.BackColor = System.Drawing.SystemColors.Control
        Me.BtAnalysis.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtAnalysis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtAnalysis.Location = New System.Drawing.Point(152, 96)
        Me.BtAnalysis.Name = "BtAnalysis"
        Me.BtAnalysis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtAnalysis.Size = New System.Drawing.Size(93, 28)
        Me.BtAnalysis.TabIndex = 111
        Me.BtAnalysis.Text = "分析"
        '
        'TextStVar
        '
        Me.TextStVar.AcceptsReturn = True
        Me.TextStVar.AutoSize = False
        Me.TextStVar.BackColor = System.Drawing.SystemColors.Window
        Me.TextStVar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextStVar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextStVar.Location = New System.Drawing.Point(418, 216)
        Me.TextStVar.MaxLength = 0
        Me.TextStVar.Name = "TextStVar"
        Me.TextStVar.ReadOnly = True
        Me.TextStVar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextStVar.Size = New System.Drawing.Size(114, 24)
        Me.TextStVar.TabIndex = 102
        Me.TextStVar.Text = ""
        '
        'TextSum
        '
        Me.TextSum.AcceptsReturn = True
        Me.TextSum.AutoSize = False
        Me.TextSum.BackColor = System.Drawing.SystemColors.Window
        Me.TextSum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextSum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextSum.Location = New System.Drawing.Point(285, 160)
        Me.TextSum.MaxLength = 0
        Me.TextSum.Name = "TextSum"
        Me.TextSum.ReadOnly = True
        Me.TextSum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextSum.Size = New System.Drawing.Size(114, 23)
        Me.TextSum.TabIndex = 98
        Me.TextSum.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(152, 248)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(48, 17)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "最大值:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(286, 248)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(48, 17)
        Me.Label25.TabIndex = 94
        Me.Label25.Text = "中间数:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(16, 192)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(48, 17)
        Me.Label26.TabIndex = 92
        Me.Label26.Text = "样本数:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(288, 192)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(29, 17)
        Me.Label28.TabIndex = 104
        Me.Label28.Text = "方差"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(152, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(48, 17)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "最小值:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(416, 192)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(60, 17)
        Me.Label30.TabIndex = 91
        Me.Label30.Text = "标准方差:"
        '
        'TextMin
        '
        Me.TextMin.AcceptsReturn = True
        Me.TextMin.AutoSize = False
        Me.TextMin.BackColor = System.Drawing.SystemColors.Window
        Me.TextMin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMin.Location = New System.Drawing.Point(150, 216)
        Me.TextMin.MaxLength = 0
        Me.TextMin.Name = "TextMin"
        Me.TextMin.ReadOnly = True
        Me.TextMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMin.Size = New System.Drawing.Size(114, 23)
        Me.TextMin.TabIndex = 103
        Me.TextMin.Text = ""
        '
        'TextMean
        '
        Me.TextMean.AcceptsReturn = True
        Me.TextMean.AutoSize = False
        Me.TextMean.BackColor = System.Drawing.SystemColors.Window
        Me.TextMean.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMean.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMean.Location = New System.Drawing.Point(18, 160)
        Me.TextMean.MaxLength = 0
        Me.TextMean.Name = "TextMean"
        Me.TextMean.ReadOnly = True
        Me.TextMean.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMean.Size = New System.Drawing.Size(114, 23)
        Me.TextMean.TabIndex = 96
        Me.TextMean.Text = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(16, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(48, 17)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "平均值:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(288, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(35, 17)
        Me.Label33.TabIndex = 89
        Me.Label33.Text = "加和:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.TextList)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(520, 80)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "输入你要处理的数据(以逗号隔开）"
        '
        'TextList
        '
        Me.TextList.AcceptsReturn = True
        Me.TextList.AutoSize = False
        Me.TextList.BackColor = System.Drawing.SystemColors.Window
        Me.TextList.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextList.Location = New System.Drawing.Point(8, 24)
        Me.TextList.MaxLength = 0
        Me.TextList.Multiline = True
        Me.TextList.Name = "TextList"
        Me.TextList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextList.Size = New System.Drawing.Size(504, 44)
        Me.TextList.TabIndex = 1
        Me.TextList.Text = ""
        '
        'TextStErr
        '
        Me.TextStErr.AcceptsReturn = True
        Me.TextStErr.AutoSize = False
        Me.TextStErr.BackColor = System.Drawing.SystemColors.Window
        Me.TextStErr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextStErr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextStErr.Location = New System.Drawing.Point(18, 272)
        Me.TextStErr.MaxLength = 0
        Me.TextStErr.Name = "TextStErr"
        Me.TextStErr.ReadOnly = True
        Me.TextStErr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextStErr.Size = New System.Drawing.Size(114, 23)
        Me.TextStErr.TabIndex = 108
        Me.TextStErr.Text = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me._fraSyntax_6)
        Me.TabPage3.Controls.Add(Me._fraSyntax_1)
        Me.TabPage3.Controls.Add(Me._fraSyntax_2)
        Me.TabPage3.Controls.Add(Me._fraSyntax_3)
        Me.TabPage3.Controls.Add(Me._fraSyntax_4)
        Me.TabPage3.Controls.Add(Me._fraSyntax_5)
        Me.TabPage3.Controls.Add(Me.fraTrig)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(544, 309)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "函数说明"
        '
        '_fraSyntax_6
        '
        Me._fraSyntax_6.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_6.Controls.Add(Me._lblSyntax_0)
        Me._fraSyntax_6.Controls.Add(Me._lblSyntax_1)
        Me._fraSyntax_6.Controls.Add(Me._lblSyntaxDescrip_27)
        Me._fraSyntax_6.Controls.Add(Me._lblSyntaxDescrip_28)
        Me._fraSyntax_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_6.Location = New System.Drawing.Point(185, 232)
        Me._fraSyntax_6.Name = "_fraSyntax_6"
        Me._fraSyntax_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_6.Size = New System.Drawing.Size(175, 66)
        Me._fraSyntax_6.TabIndex = 77
        Me._fraSyntax_6.TabStop = False
        Me._fraSyntax_6.Text = "运算符号"
        '
        '_lblSyntax_0
        '
        Me._lblSyntax_0.AutoSize = True
        Me._lblSyntax_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_0.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_0.Name = "_lblSyntax_0"
        Me._lblSyntax_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_0.Size = New System.Drawing.Size(11, 17)
        Me._lblSyntax_0.TabIndex = 74
        Me._lblSyntax_0.Text = "!"
        '
        '_lblSyntax_1
        '
        Me._lblSyntax_1.AutoSize = True
        Me._lblSyntax_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_1.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_1.Name = "_lblSyntax_1"
        Me._lblSyntax_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_1.Size = New System.Drawing.Size(11, 17)
        Me._lblSyntax_1.TabIndex = 73
        Me._lblSyntax_1.Text = "^"
        '
        '_lblSyntaxDescrip_27
        '
        Me._lblSyntaxDescrip_27.AutoSize = True
        Me._lblSyntaxDescrip_27.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_27.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_27.Name = "_lblSyntaxDescrip_27"
        Me._lblSyntaxDescrip_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_27.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_27.TabIndex = 72
        Me._lblSyntaxDescrip_27.Text = "阶乘"
        '
        '_lblSyntaxDescrip_28
        '
        Me._lblSyntaxDescrip_28.AutoSize = True
        Me._lblSyntaxDescrip_28.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_28.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_28.Name = "_lblSyntaxDescrip_28"
        Me._lblSyntaxDescrip_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_28.Size = New System.Drawing.Size(17, 17)
        Me._lblSyntaxDescrip_28.TabIndex = 71
        Me._lblSyntaxDescrip_28.Text = "幂"
        '
        '_fraSyntax_1
        '
        Me._fraSyntax_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_32)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_30)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_29)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_4)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_3)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntax_2)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_0)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_1)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_2)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_3)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_4)
        Me._fraSyntax_1.Controls.Add(Me._lblSyntaxDescrip_5)
        Me._fraSyntax_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_1.Location = New System.Drawing.Point(0, 10)
        Me._fraSyntax_1.Name = "_fraSyntax_1"
        Me._fraSyntax_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_1.Size = New System.Drawing.Size(176, 140)
        Me._fraSyntax_1.TabIndex = 76
        Me._fraSyntax_1.TabStop = False
        Me._fraSyntax_1.Text = "三角函数"
        '
        '_lblSyntax_32
        '
        Me._lblSyntax_32.AutoSize = True
        Me._lblSyntax_32.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_32.Location = New System.Drawing.Point(10, 111)
        Me._lblSyntax_32.Name = "_lblSyntax_32"
        Me._lblSyntax_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_32.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_32.TabIndex = 69
        Me._lblSyntax_32.Text = "tan"
        '
        '_lblSyntax_30
        '
        Me._lblSyntax_30.AutoSize = True
        Me._lblSyntax_30.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_30.Location = New System.Drawing.Point(10, 93)
        Me._lblSyntax_30.Name = "_lblSyntax_30"
        Me._lblSyntax_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_30.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_30.TabIndex = 68
        Me._lblSyntax_30.Text = "sin"
        '
        '_lblSyntax_29
        '
        Me._lblSyntax_29.AutoSize = True
        Me._lblSyntax_29.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_29.Location = New System.Drawing.Point(10, 74)
        Me._lblSyntax_29.Name = "_lblSyntax_29"
        Me._lblSyntax_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_29.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_29.TabIndex = 67
        Me._lblSyntax_29.Text = "sec"
        '
        '_lblSyntax_4
        '
        Me._lblSyntax_4.AutoSize = True
        Me._lblSyntax_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_4.Location = New System.Drawing.Point(10, 56)
        Me._lblSyntax_4.Name = "_lblSyntax_4"
        Me._lblSyntax_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_4.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_4.TabIndex = 66
        Me._lblSyntax_4.Text = "csc"
        '
        '_lblSyntax_3
        '
        Me._lblSyntax_3.AutoSize = True
        Me._lblSyntax_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_3.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_3.Name = "_lblSyntax_3"
        Me._lblSyntax_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_3.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_3.TabIndex = 65
        Me._lblSyntax_3.Text = "cot"
        '
        '_lblSyntax_2
        '
        Me._lblSyntax_2.AutoSize = True
        Me._lblSyntax_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_2.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_2.Name = "_lblSyntax_2"
        Me._lblSyntax_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_2.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_2.TabIndex = 64
        Me._lblSyntax_2.Text = "cos"
        '
        '_lblSyntaxDescrip_0
        '
        Me._lblSyntaxDescrip_0.AutoSize = True
        Me._lblSyntaxDescrip_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_0.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_0.Name = "_lblSyntaxDescrip_0"
        Me._lblSyntaxDescrip_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_0.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_0.TabIndex = 63
        Me._lblSyntaxDescrip_0.Text = "余弦"
        '
        '_lblSyntaxDescrip_1
        '
        Me._lblSyntaxDescrip_1.AutoSize = True
        Me._lblSyntaxDescrip_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_1.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_1.Name = "_lblSyntaxDescrip_1"
        Me._lblSyntaxDescrip_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_1.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_1.TabIndex = 62
        Me._lblSyntaxDescrip_1.Text = "余切"
        '
        '_lblSyntaxDescrip_2
        '
        Me._lblSyntaxDescrip_2.AutoSize = True
        Me._lblSyntaxDescrip_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_2.Location = New System.Drawing.Point(51, 56)
        Me._lblSyntaxDescrip_2.Name = "_lblSyntaxDescrip_2"
        Me._lblSyntaxDescrip_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_2.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_2.TabIndex = 61
        Me._lblSyntaxDescrip_2.Text = "余割"
        '
        '_lblSyntaxDescrip_3
        '
        Me._lblSyntaxDescrip_3.AutoSize = True
        Me._lblSyntaxDescrip_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_3.Location = New System.Drawing.Point(51, 74)
        Me._lblSyntaxDescrip_3.Name = "_lblSyntaxDescrip_3"
        Me._lblSyntaxDescrip_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_3.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_3.TabIndex = 60
        Me._lblSyntaxDescrip_3.Text = "正割"
        '
        '_lblSyntaxDescrip_4
        '
        Me._lblSyntaxDescrip_4.AutoSize = True
        Me._lblSyntaxDescrip_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_4.Location = New System.Drawing.Point(51, 93)
        Me._lblSyntaxDescrip_4.Name = "_lblSyntaxDescrip_4"
        Me._lblSyntaxDescrip_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_4.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_4.TabIndex = 59
        Me._lblSyntaxDescrip_4.Text = "正弦"
        '
        '_lblSyntaxDescrip_5
        '
        Me._lblSyntaxDescrip_5.AutoSize = True
        Me._lblSyntaxDescrip_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_5.Location = New System.Drawing.Point(51, 111)
        Me._lblSyntaxDescrip_5.Name = "_lblSyntaxDescrip_5"
        Me._lblSyntaxDescrip_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_5.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_5.TabIndex = 58
        Me._lblSyntaxDescrip_5.Text = "正切"
        '
        '_fraSyntax_2
        '
        Me._fraSyntax_2.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_7)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_8)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_9)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_10)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_11)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntax_12)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_6)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_7)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_8)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_9)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_10)
        Me._fraSyntax_2.Controls.Add(Me._lblSyntaxDescrip_11)
        Me._fraSyntax_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_2.Location = New System.Drawing.Point(185, 10)
        Me._fraSyntax_2.Name = "_fraSyntax_2"
        Me._fraSyntax_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_2.Size = New System.Drawing.Size(175, 140)
        Me._fraSyntax_2.TabIndex = 75
        Me._fraSyntax_2.TabStop = False
        Me._fraSyntax_2.Text = "双曲三角函数"
        '
        '_lblSyntax_7
        '
        Me._lblSyntax_7.AutoSize = True
        Me._lblSyntax_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_7.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_7.Name = "_lblSyntax_7"
        Me._lblSyntax_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_7.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_7.TabIndex = 56
        Me._lblSyntax_7.Text = "hcos"
        '
        '_lblSyntax_8
        '
        Me._lblSyntax_8.AutoSize = True
        Me._lblSyntax_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_8.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_8.Name = "_lblSyntax_8"
        Me._lblSyntax_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_8.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_8.TabIndex = 55
        Me._lblSyntax_8.Text = "hcot"
        '
        '_lblSyntax_9
        '
        Me._lblSyntax_9.AutoSize = True
        Me._lblSyntax_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_9.Location = New System.Drawing.Point(10, 56)
        Me._lblSyntax_9.Name = "_lblSyntax_9"
        Me._lblSyntax_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_9.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_9.TabIndex = 54
        Me._lblSyntax_9.Text = "hcsc"
        '
        '_lblSyntax_10
        '
        Me._lblSyntax_10.AutoSize = True
        Me._lblSyntax_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_10.Location = New System.Drawing.Point(10, 74)
        Me._lblSyntax_10.Name = "_lblSyntax_10"
        Me._lblSyntax_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_10.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_10.TabIndex = 53
        Me._lblSyntax_10.Text = "hsec"
        '
        '_lblSyntax_11
        '
        Me._lblSyntax_11.AutoSize = True
        Me._lblSyntax_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_11.Location = New System.Drawing.Point(10, 93)
        Me._lblSyntax_11.Name = "_lblSyntax_11"
        Me._lblSyntax_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_11.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_11.TabIndex = 52
        Me._lblSyntax_11.Text = "hsin"
        '
        '_lblSyntax_12
        '
        Me._lblSyntax_12.AutoSize = True
        Me._lblSyntax_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_12.Location = New System.Drawing.Point(10, 111)
        Me._lblSyntax_12.Name = "_lblSyntax_12"
        Me._lblSyntax_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_12.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_12.TabIndex = 51
        Me._lblSyntax_12.Text = "htan"
        '
        '_lblSyntaxDescrip_6
        '
        Me._lblSyntaxDescrip_6.AutoSize = True
        Me._lblSyntaxDescrip_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_6.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_6.Name = "_lblSyntaxDescrip_6"
        Me._lblSyntaxDescrip_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_6.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_6.TabIndex = 50
        Me._lblSyntaxDescrip_6.Text = "余弦"
        '
        '_lblSyntaxDescrip_7
        '
        Me._lblSyntaxDescrip_7.AutoSize = True
        Me._lblSyntaxDescrip_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_7.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_7.Name = "_lblSyntaxDescrip_7"
        Me._lblSyntaxDescrip_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_7.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_7.TabIndex = 49
        Me._lblSyntaxDescrip_7.Text = "余切"
        '
        '_lblSyntaxDescrip_8
        '
        Me._lblSyntaxDescrip_8.AutoSize = True
        Me._lblSyntaxDescrip_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_8.Location = New System.Drawing.Point(51, 56)
        Me._lblSyntaxDescrip_8.Name = "_lblSyntaxDescrip_8"
        Me._lblSyntaxDescrip_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_8.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_8.TabIndex = 48
        Me._lblSyntaxDescrip_8.Text = "余割"
        '
        '_lblSyntaxDescrip_9
        '
        Me._lblSyntaxDescrip_9.AutoSize = True
        Me._lblSyntaxDescrip_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_9.Location = New System.Drawing.Point(51, 74)
        Me._lblSyntaxDescrip_9.Name = "_lblSyntaxDescrip_9"
        Me._lblSyntaxDescrip_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_9.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_9.TabIndex = 47
        Me._lblSyntaxDescrip_9.Text = "正割"
        '
        '_lblSyntaxDescrip_10
        '
        Me._lblSyntaxDescrip_10.AutoSize = True
        Me._lblSyntaxDescrip_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_10.Location = New System.Drawing.Point(51, 93)
        Me._lblSyntaxDescrip_10.Name = "_lblSyntaxDescrip_10"
        Me._lblSyntaxDescrip_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_10.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_10.TabIndex = 46
        Me._lblSyntaxDescrip_10.Text = "正弦"
        '
        '_lblSyntaxDescrip_11
        '
        Me._lblSyntaxDescrip_11.AutoSize = True
        Me._lblSyntaxDescrip_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_11.Location = New System.Drawing.Point(51, 111)
        Me._lblSyntaxDescrip_11.Name = "_lblSyntaxDescrip_11"
        Me._lblSyntaxDescrip_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_11.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_11.TabIndex = 45
        Me._lblSyntaxDescrip_11.Text = "正切"
        '
        '_fraSyntax_3
        '
        Me._fraSyntax_3.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_19)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_20)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_21)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_22)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_23)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntax_24)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_12)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_13)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_14)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_15)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_16)
        Me._fraSyntax_3.Controls.Add(Me._lblSyntaxDescrip_17)
        Me._fraSyntax_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_3.Location = New System.Drawing.Point(369, 10)
        Me._fraSyntax_3.Name = "_fraSyntax_3"
        Me._fraSyntax_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_3.Size = New System.Drawing.Size(175, 140)
        Me._fraSyntax_3.TabIndex = 74
        Me._fraSyntax_3.TabStop = False
        Me._fraSyntax_3.Text = "反三角函数"
        '
        '_lblSyntax_19
        '
        Me._lblSyntax_19.AutoSize = True
        Me._lblSyntax_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_19.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_19.Name = "_lblSyntax_19"
        Me._lblSyntax_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_19.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_19.TabIndex = 43
        Me._lblSyntax_19.Text = "icos"
        '
        '_lblSyntax_20
        '
        Me._lblSyntax_20.AutoSize = True
        Me._lblSyntax_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_20.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_20.Name = "_lblSyntax_20"
        Me._lblSyntax_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_20.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_20.TabIndex = 42
        Me._lblSyntax_20.Text = "icot"
        '
        '_lblSyntax_21
        '
        Me._lblSyntax_21.AutoSize = True
        Me._lblSyntax_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_21.Location = New System.Drawing.Point(10, 56)
        Me._lblSyntax_21.Name = "_lblSyntax_21"
        Me._lblSyntax_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_21.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_21.TabIndex = 41
        Me._lblSyntax_21.Text = "icsc"
        '
        '_lblSyntax_22
        '
        Me._lblSyntax_22.AutoSize = True
        Me._lblSyntax_22.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_22.Location = New System.Drawing.Point(10, 74)
        Me._lblSyntax_22.Name = "_lblSyntax_22"
        Me._lblSyntax_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_22.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_22.TabIndex = 40
        Me._lblSyntax_22.Text = "isec"
        '
        '_lblSyntax_23
        '
        Me._lblSyntax_23.AutoSize = True
        Me._lblSyntax_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_23.Location = New System.Drawing.Point(10, 93)
        Me._lblSyntax_23.Name = "_lblSyntax_23"
        Me._lblSyntax_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_23.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_23.TabIndex = 39
        Me._lblSyntax_23.Text = "isin"
        '
        '_lblSyntax_24
        '
        Me._lblSyntax_24.AutoSize = True
        Me._lblSyntax_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_24.Location = New System.Drawing.Point(10, 111)
        Me._lblSyntax_24.Name = "_lblSyntax_24"
        Me._lblSyntax_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_24.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntax_24.TabIndex = 38
        Me._lblSyntax_24.Text = "itan"
        '
        '_lblSyntaxDescrip_12
        '
        Me._lblSyntaxDescrip_12.AutoSize = True
        Me._lblSyntaxDescrip_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_12.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_12.Name = "_lblSyntaxDescrip_12"
        Me._lblSyntaxDescrip_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_12.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_12.TabIndex = 37
        Me._lblSyntaxDescrip_12.Text = "反余弦"
        '
        '_lblSyntaxDescrip_13
        '
        Me._lblSyntaxDescrip_13.AutoSize = True
        Me._lblSyntaxDescrip_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_13.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_13.Name = "_lblSyntaxDescrip_13"
        Me._lblSyntaxDescrip_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_13.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_13.TabIndex = 36
        Me._lblSyntaxDescrip_13.Text = "反余切"
        '
        '_lblSyntaxDescrip_14
        '
        Me._lblSyntaxDescrip_14.AutoSize = True
        Me._lblSyntaxDescrip_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_14.Location = New System.Drawing.Point(51, 56)
        Me._lblSyntaxDescrip_14.Name = "_lblSyntaxDescrip_14"
        Me._lblSyntaxDescrip_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_14.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_14.TabIndex = 35
        Me._lblSyntaxDescrip_14.Text = "反余割"
        '
        '_lblSyntaxDescrip_15
        '
        Me._lblSyntaxDescrip_15.AutoSize = True
        Me._lblSyntaxDescrip_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_15.Location = New System.Drawing.Point(51, 74)
        Me._lblSyntaxDescrip_15.Name = "_lblSyntaxDescrip_15"
        Me._lblSyntaxDescrip_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_15.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_15.TabIndex = 34
        Me._lblSyntaxDescrip_15.Text = "反正割"
        '
        '_lblSyntaxDescrip_16
        '
        Me._lblSyntaxDescrip_16.AutoSize = True
        Me._lblSyntaxDescrip_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_16.Location = New System.Drawing.Point(56, 96)
        Me._lblSyntaxDescrip_16.Name = "_lblSyntaxDescrip_16"
        Me._lblSyntaxDescrip_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_16.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_16.TabIndex = 33
        Me._lblSyntaxDescrip_16.Text = "反正弦"
        '
        '_lblSyntaxDescrip_17
        '
        Me._lblSyntaxDescrip_17.AutoSize = True
        Me._lblSyntaxDescrip_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_17.Location = New System.Drawing.Point(51, 111)
        Me._lblSyntaxDescrip_17.Name = "_lblSyntaxDescrip_17"
        Me._lblSyntaxDescrip_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_17.Size = New System.Drawing.Size(48, 17)
        Me._lblSyntaxDescrip_17.TabIndex = 32
        Me._lblSyntaxDescrip_17.Text = " 反正切"
        '
        '_fraSyntax_4
        '
        Me._fraSyntax_4.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_13)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_14)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_15)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_16)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_17)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntax_18)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_18)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_19)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_20)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_21)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_22)
        Me._fraSyntax_4.Controls.Add(Me._lblSyntaxDescrip_23)
        Me._fraSyntax_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_4.Location = New System.Drawing.Point(0, 158)
        Me._fraSyntax_4.Name = "_fraSyntax_4"
        Me._fraSyntax_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_4.Size = New System.Drawing.Size(176, 140)
        Me._fraSyntax_4.TabIndex = 73
        Me._fraSyntax_4.TabStop = False
        Me._fraSyntax_4.Text = "反双曲三角函数"
        '
        '_lblSyntax_13
        '
        Me._lblSyntax_13.AutoSize = True
        Me._lblSyntax_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_13.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_13.Name = "_lblSyntax_13"
        Me._lblSyntax_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_13.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_13.TabIndex = 30
        Me._lblSyntax_13.Text = "ihcos"
        '
        '_lblSyntax_14
        '
        Me._lblSyntax_14.AutoSize = True
        Me._lblSyntax_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_14.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_14.Name = "_lblSyntax_14"
        Me._lblSyntax_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_14.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_14.TabIndex = 29
        Me._lblSyntax_14.Text = "ihcot"
        '
        '_lblSyntax_15
        '
        Me._lblSyntax_15.AutoSize = True
        Me._lblSyntax_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_15.Location = New System.Drawing.Point(10, 56)
        Me._lblSyntax_15.Name = "_lblSyntax_15"
        Me._lblSyntax_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_15.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_15.TabIndex = 28
        Me._lblSyntax_15.Text = "ihcsc"
        '
        '_lblSyntax_16
        '
        Me._lblSyntax_16.AutoSize = True
        Me._lblSyntax_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_16.Location = New System.Drawing.Point(10, 74)
        Me._lblSyntax_16.Name = "_lblSyntax_16"
        Me._lblSyntax_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_16.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_16.TabIndex = 27
        Me._lblSyntax_16.Text = "ihsec"
        '
        '_lblSyntax_17
        '
        Me._lblSyntax_17.AutoSize = True
        Me._lblSyntax_17.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_17.Location = New System.Drawing.Point(10, 93)
        Me._lblSyntax_17.Name = "_lblSyntax_17"
        Me._lblSyntax_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_17.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_17.TabIndex = 26
        Me._lblSyntax_17.Text = "ihsin"
        '
        '_lblSyntax_18
        '
        Me._lblSyntax_18.AutoSize = True
        Me._lblSyntax_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_18.Location = New System.Drawing.Point(10, 111)
        Me._lblSyntax_18.Name = "_lblSyntax_18"
        Me._lblSyntax_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_18.Size = New System.Drawing.Size(35, 17)
        Me._lblSyntax_18.TabIndex = 25
        Me._lblSyntax_18.Text = "ihtan"
        '
        '_lblSyntaxDescrip_18
        '
        Me._lblSyntaxDescrip_18.AutoSize = True
        Me._lblSyntaxDescrip_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_18.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_18.Name = "_lblSyntaxDescrip_18"
        Me._lblSyntaxDescrip_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_18.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_18.TabIndex = 24
        Me._lblSyntaxDescrip_18.Text = "反余弦"
        '
        '_lblSyntaxDescrip_19
        '
        Me._lblSyntaxDescrip_19.AutoSize = True
        Me._lblSyntaxDescrip_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_19.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_19.Name = "_lblSyntaxDescrip_19"
        Me._lblSyntaxDescrip_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_19.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_19.TabIndex = 23
        Me._lblSyntaxDescrip_19.Text = "反余切"
        '
        '_lblSyntaxDescrip_20
        '
        Me._lblSyntaxDescrip_20.AutoSize = True
        Me._lblSyntaxDescrip_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_20.Location = New System.Drawing.Point(51, 56)
        Me._lblSyntaxDescrip_20.Name = "_lblSyntaxDescrip_20"
        Me._lblSyntaxDescrip_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_20.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_20.TabIndex = 22
        Me._lblSyntaxDescrip_20.Text = "反余割"
        '
        '_lblSyntaxDescrip_21
        '
        Me._lblSyntaxDescrip_21.AutoSize = True
        Me._lblSyntaxDescrip_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_21.Location = New System.Drawing.Point(51, 74)
        Me._lblSyntaxDescrip_21.Name = "_lblSyntaxDescrip_21"
        Me._lblSyntaxDescrip_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_21.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_21.TabIndex = 21
        Me._lblSyntaxDescrip_21.Text = "反正割"
        '
        '_lblSyntaxDescrip_22
        '
        Me._lblSyntaxDescrip_22.AutoSize = True
        Me._lblSyntaxDescrip_22.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_22.Location = New System.Drawing.Point(51, 93)
        Me._lblSyntaxDescrip_22.Name = "_lblSyntaxDescrip_22"
        Me._lblSyntaxDescrip_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_22.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_22.TabIndex = 20
        Me._lblSyntaxDescrip_22.Text = "反正弦"
        '
        '_lblSyntaxDescrip_23
        '
        Me._lblSyntaxDescrip_23.AutoSize = True
        Me._lblSyntaxDescrip_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_23.Location = New System.Drawing.Point(51, 111)
        Me._lblSyntaxDescrip_23.Name = "_lblSyntaxDescrip_23"
        Me._lblSyntaxDescrip_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_23.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_23.TabIndex = 19
        Me._lblSyntaxDescrip_23.Text = "反正切"
        '
        '_fraSyntax_5
        '
        Me._fraSyntax_5.BackColor = System.Drawing.SystemColors.Control
        Me._fraSyntax_5.Controls.Add(Me._lblSyntax_25)
        Me._fraSyntax_5.Controls.Add(Me._lblSyntax_26)
        Me._fraSyntax_5.Controls.Add(Me._lblSyntaxDescrip_24)
        Me._fraSyntax_5.Controls.Add(Me._lblSyntaxDescrip_25)
        Me._fraSyntax_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraSyntax_5.Location = New System.Drawing.Point(185, 158)
        Me._fraSyntax_5.Name = "_fraSyntax_5"
        Me._fraSyntax_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraSyntax_5.Size = New System.Drawing.Size(175, 66)
        Me._fraSyntax_5.TabIndex = 72
        Me._fraSyntax_5.TabStop = False
        Me._fraSyntax_5.Text = "对数"
        '
        '_lblSyntax_25
        '
        Me._lblSyntax_25.AutoSize = True
        Me._lblSyntax_25.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_25.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_25.Name = "_lblSyntax_25"
        Me._lblSyntax_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_25.Size = New System.Drawing.Size(17, 17)
        Me._lblSyntax_25.TabIndex = 17
        Me._lblSyntax_25.Text = "ln"
        '
        '_lblSyntax_26
        '
        Me._lblSyntax_26.AutoSize = True
        Me._lblSyntax_26.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_26.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_26.Name = "_lblSyntax_26"
        Me._lblSyntax_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_26.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_26.TabIndex = 16
        Me._lblSyntax_26.Text = "log"
        '
        '_lblSyntaxDescrip_24
        '
        Me._lblSyntaxDescrip_24.AutoSize = True
        Me._lblSyntaxDescrip_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_24.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_24.Name = "_lblSyntaxDescrip_24"
        Me._lblSyntaxDescrip_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_24.Size = New System.Drawing.Size(54, 17)
        Me._lblSyntaxDescrip_24.TabIndex = 15
        Me._lblSyntaxDescrip_24.Text = "自然对数"
        '
        '_lblSyntaxDescrip_25
        '
        Me._lblSyntaxDescrip_25.AutoSize = True
        Me._lblSyntaxDescrip_25.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_25.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_25.Name = "_lblSyntaxDescrip_25"
        Me._lblSyntaxDescrip_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_25.Size = New System.Drawing.Size(29, 17)
        Me._lblSyntaxDescrip_25.TabIndex = 14
        Me._lblSyntaxDescrip_25.Text = "对数"
        '
        'fraTrig
        '
        Me.fraTrig.BackColor = System.Drawing.SystemColors.Control
        Me.fraTrig.Controls.Add(Me._lblSyntax_5)
        Me.fraTrig.Controls.Add(Me._lblSyntax_6)
        Me.fraTrig.Controls.Add(Me._lblSyntax_28)
        Me.fraTrig.Controls.Add(Me._lblSyntax_31)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_30)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_31)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_32)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_29)
        Me.fraTrig.Controls.Add(Me._lblSyntax_27)
        Me.fraTrig.Controls.Add(Me._lblSyntax_33)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_26)
        Me.fraTrig.Controls.Add(Me._lblSyntaxDescrip_33)
        Me.fraTrig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraTrig.Location = New System.Drawing.Point(369, 158)
        Me.fraTrig.Name = "fraTrig"
        Me.fraTrig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTrig.Size = New System.Drawing.Size(175, 140)
        Me.fraTrig.TabIndex = 71
        Me.fraTrig.TabStop = False
        Me.fraTrig.Text = "运算符号"
        '
        '_lblSyntax_5
        '
        Me._lblSyntax_5.AutoSize = True
        Me._lblSyntax_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_5.Location = New System.Drawing.Point(10, 19)
        Me._lblSyntax_5.Name = "_lblSyntax_5"
        Me._lblSyntax_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_5.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_5.TabIndex = 12
        Me._lblSyntax_5.Text = "abs"
        '
        '_lblSyntax_6
        '
        Me._lblSyntax_6.AutoSize = True
        Me._lblSyntax_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_6.Location = New System.Drawing.Point(10, 37)
        Me._lblSyntax_6.Name = "_lblSyntax_6"
        Me._lblSyntax_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_6.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_6.TabIndex = 11
        Me._lblSyntax_6.Text = "ans"
        '
        '_lblSyntax_28
        '
        Me._lblSyntax_28.AutoSize = True
        Me._lblSyntax_28.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_28.Location = New System.Drawing.Point(10, 56)
        Me._lblSyntax_28.Name = "_lblSyntax_28"
        Me._lblSyntax_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_28.Size = New System.Drawing.Size(11, 17)
        Me._lblSyntax_28.TabIndex = 10
        Me._lblSyntax_28.Text = "e"
        '
        '_lblSyntax_31
        '
        Me._lblSyntax_31.AutoSize = True
        Me._lblSyntax_31.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_31.Location = New System.Drawing.Point(10, 74)
        Me._lblSyntax_31.Name = "_lblSyntax_31"
        Me._lblSyntax_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_31.Size = New System.Drawing.Size(17, 17)
        Me._lblSyntax_31.TabIndex = 9
        Me._lblSyntax_31.Text = "pi"
        '
        '_lblSyntaxDescrip_30
        '
        Me._lblSyntaxDescrip_30.AutoSize = True
        Me._lblSyntaxDescrip_30.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_30.Location = New System.Drawing.Point(51, 37)
        Me._lblSyntaxDescrip_30.Name = "_lblSyntaxDescrip_30"
        Me._lblSyntaxDescrip_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_30.Size = New System.Drawing.Size(91, 17)
        Me._lblSyntaxDescrip_30.TabIndex = 8
        Me._lblSyntaxDescrip_30.Text = "前一计算式结果"
        '
        '_lblSyntaxDescrip_31
        '
        Me._lblSyntaxDescrip_31.AutoSize = True
        Me._lblSyntaxDescrip_31.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_31.Location = New System.Drawing.Point(51, 56)
        Me._lblSyntaxDescrip_31.Name = "_lblSyntaxDescrip_31"
        Me._lblSyntaxDescrip_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_31.Size = New System.Drawing.Size(85, 17)
        Me._lblSyntaxDescrip_31.TabIndex = 7
        Me._lblSyntaxDescrip_31.Text = "e (2.7182...)"
        '
        '_lblSyntaxDescrip_32
        '
        Me._lblSyntaxDescrip_32.AutoSize = True
        Me._lblSyntaxDescrip_32.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_32.Location = New System.Drawing.Point(51, 74)
        Me._lblSyntaxDescrip_32.Name = "_lblSyntaxDescrip_32"
        Me._lblSyntaxDescrip_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_32.Size = New System.Drawing.Size(91, 17)
        Me._lblSyntaxDescrip_32.TabIndex = 6
        Me._lblSyntaxDescrip_32.Text = "π (3.1415...)"
        '
        '_lblSyntaxDescrip_29
        '
        Me._lblSyntaxDescrip_29.AutoSize = True
        Me._lblSyntaxDescrip_29.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_29.Location = New System.Drawing.Point(51, 19)
        Me._lblSyntaxDescrip_29.Name = "_lblSyntaxDescrip_29"
        Me._lblSyntaxDescrip_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_29.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_29.TabIndex = 5
        Me._lblSyntaxDescrip_29.Text = "绝对值"
        '
        '_lblSyntax_27
        '
        Me._lblSyntax_27.AutoSize = True
        Me._lblSyntax_27.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_27.Location = New System.Drawing.Point(10, 93)
        Me._lblSyntax_27.Name = "_lblSyntax_27"
        Me._lblSyntax_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_27.Size = New System.Drawing.Size(23, 17)
        Me._lblSyntax_27.TabIndex = 4
        Me._lblSyntax_27.Text = "rnd"
        '
        '_lblSyntax_33
        '
        Me._lblSyntax_33.AutoSize = True
        Me._lblSyntax_33.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntax_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntax_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntax_33.Location = New System.Drawing.Point(10, 111)
        Me._lblSyntax_33.Name = "_lblSyntax_33"
        Me._lblSyntax_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntax_33.Size = New System.Drawing.Size(17, 17)
        Me._lblSyntax_33.TabIndex = 3
        Me._lblSyntax_33.Text = "sr"
        '
        '_lblSyntaxDescrip_26
        '
        Me._lblSyntaxDescrip_26.AutoSize = True
        Me._lblSyntaxDescrip_26.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_26.Location = New System.Drawing.Point(51, 93)
        Me._lblSyntaxDescrip_26.Name = "_lblSyntaxDescrip_26"
        Me._lblSyntaxDescrip_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_26.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_26.TabIndex = 2
        Me._lblSyntaxDescrip_26.Text = "随机数"
        '
        '_lblSyntaxDescrip_33
        '
        Me._lblSyntaxDescrip_33.AutoSize = True
        Me._lblSyntaxDescrip_33.BackColor = System.Drawing.SystemColors.Control
        Me._lblSyntaxDescrip_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSyntaxDescrip_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblSyntaxDescrip_33.Location = New System.Drawing.Point(51, 111)
        Me._lblSyntaxDescrip_33.Name = "_lblSyntaxDescrip_33"
        Me._lblSyntaxDescrip_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSyntaxDescrip_33.Size = New System.Drawing.Size(42, 17)
        Me._lblSyntaxDescrip_33.TabIndex = 1
        Me._lblSyntaxDescrip_33.Text = "平方根"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(552, 334)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Form1"
        Me.Text = "网络计算客户端程序"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.fraEntry.ResumeLayout(False)
        Me.fraAnswer.ResumeLayout(False)
        Me.fraDecimal.ResumeLayout(False)
        Me.fraAnsType.ResumeLayout(False)
        Me.fraLogBase.ResumeLayout(False)
        Me.fraAngMode.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me._fraSyntax_6.ResumeLayout(False)
        Me._fraSyntax_1.ResumeLayout(False)
        Me._fraSyntax_2.ResumeLayout(False)
        Me._fraSyntax_3.ResumeLayout(False)
        Me._fraSyntax_4.ResumeLayout(False)
        Me._fraSyntax_5.ResumeLayout(False)
        Me.fraTrig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

#Region " Control "

  '点击计算时，向服务器发送请求
  Private Sub BtCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtCalculate.Click
    ' A new proxy is created on every click and kept in no field, so no state carries from one
    ' request to the next.
    Dim Service As New LocalHost.Service1
    ' The service's string is shown without parsing. For example, results 2 and then 6 leave the
    ' box with the line for 6 first and the line for 2 below it, each ending in a CR LF.
    Dim answer As String
    ' Here angmod goes to the AngMod parameter and radmod to RadMod, so swapping them flips the
    ' angle mode. The call blocks the form until the service replies, and a service or network
    ' failure throws here before anything is shown.
    answer = Service.CalculateEntry(txtEntry.Text, angmod, radmod, txtLogBase.Text, DecimalUpDown.Text, Basemod)
    ' The newest result goes on top, with earlier results kept below it.
    txtAnswer.Text = "计算结果为：" & answer & vbCrLf & txtAnswer.Text

  End Sub

#Region " Radio/ComboBox Select "

  ''' <summary>
  ''' CheckedChanged fires on both check and uncheck. Only the checked button writes, so the last
  ''' button checked decides the base.
  ''' </summary>
  Private Sub RbtBin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtBin.CheckedChanged
    ' The Checked test is needed because unchecking Bin also raises this event. Without it,
    ' switching away from Bin would overwrite the new base with "Bin".
    If RbtBin.Checked = True Then
      Basemod = "Bin"
    End If
  End Sub

  Private Sub RbtDec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtDec.CheckedChanged
    If RbtDec.Checked = True Then
      ' This restores Basemod to the value it is declared with, which is consistent because RbtDec
      ' is the button checked when the form opens.
      Basemod = ""
    End If
  End Sub

  Private Sub RbtHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtHex.CheckedChanged
    If RbtHex.Checked = True Then
      ' Like the other base handlers, this one writes only on the checked transition, so the newly
      ' selected button decides the value.
      Basemod = "Hex"
    End If
  End Sub

  Private Sub RbtOct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtOct.CheckedChanged
    If RbtOct.Checked = True Then
      ' The chosen base takes effect only on the next Calculate click, because Basemod is read
      ' only inside BtCalculate_Click.
      Basemod = "Oct"
    End If
  End Sub

  ''' <summary>
  ''' Both flags follow the angle mode together, for arguments and inverse answers alike.
  ''' </summary>
  Private Sub RbtDegree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtDegree.CheckedChanged
    If RbtDegree.Checked = True Then
      ' Degree mode sets both flags True, the same values the fields are declared with, so opening
      ' the form and picking Degree change nothing.
      radmod = True
      angmod = True
    End If
  End Sub

  Private Sub RbtRadian_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtRadian.CheckedChanged
    If RbtRadian.Checked = True Then
      ' Only these two angle handlers write the flags, and each sets both to the same value, so
      ' radmod and angmod always match.
      radmod = False
      angmod = False
    End If
  End Sub

#End Region

  Private Sub BtClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClear.Click
    ' Assigning Nothing to a TextBox's Text leaves an empty string. The result boxes keep showing
    ' the previous analysis until the next one replaces them.
    TextList.Text = Nothing
  End Sub

  ''' <summary>
  ''' The whole comma-separated text goes to the service in one request. Any parse or network
  ''' failure throws out of this handler before any box is updated.
  ''' </summary>
  Private Sub BtAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAnalysis.Click
    Dim Analysis As New LocalHost.Service1
    Dim answer As New LocalHost.StatisticsResult

    ' One request returns every statistic. Each box then shows the service's string exactly as
    ' sent.
    answer = Analysis.Statistics(TextList.Text)

    ' Result fields and boxes do not share names, so keep these pairings when adding fields: Xmod
    ' to TextMod, Mid to TextMed, Xmean to TextMean, SumX2 to TextSum2 and Div to TextDiv.
    TextMod.Text = answer.Xmod
    TextMin.Text = answer.Min
    TextMax.Text = answer.Max
    TextMed.Text = answer.Mid
    TextStErr.Text = answer.StErr
    TextVar.Text = answer.Var
    TextStVar.Text = answer.StVar
    TextMean.Text = answer.Xmean
    TextSample.Text = answer.Sample
    TextSum.Text = answer.SumX
    TextSum2.Text = answer.SumX2
    TextDiv.Text = answer.Div

  End Sub

  ''' <summary>
  ''' Entering the box enables both buttons, and nothing here disables them again.
  ''' </summary>
  Private Sub txtEntry_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntry.Enter
    ' Enter fires whenever focus arrives, whether by click or Tab, so it runs on each visit.
    ' Setting Enabled to True again has no further effect.
    BtCalculate.Enabled = True
    BtReset.Enabled = True
  End Sub

  ''' <summary>
  ''' Both buttons stay enabled after a reset, so Calculate can send an empty expression.
  ''' </summary>
  Private Sub BtReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtReset.Click
    ' Reset clears only the expression and the results. Log base, decimal places and the angle
    ' and base modes keep their values.
    txtEntry.Text = ""
    ' Clearing this box discards the whole result history, because earlier results live only in
    ' this box's text.
    txtAnswer.Text = ""
  End Sub

#End Region

End Class

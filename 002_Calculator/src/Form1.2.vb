Option Strict Off
Option Explicit On 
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
    Public WithEvents TextSum2 As System.Windows.Forms.TextBox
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
    Public WithEvents TextStErr As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numeric suffixes on the syntax frames and labels do not follow declaration order (32,
    ''' 30, 29, then 4, 3, 2), so nothing should assume they run in sequence.
    ''' </summary>
    Public WithEvents _fraSyntax_6 As System.Windows.Forms.GroupBox
    Public WithEvents _lblSyntax_0 As System.Windows.Forms.Label
    Public WithEvents _lblSyntax_1 As System.Windows.Forms.Label
    Public WithEvents _lblSyntaxDescrip_27 As System.Windows.Forms.Label
	Public WithEvents _lblSyntaxDescrip_28 As System.Windows.Forms.Label
    Public WithEvents _fraSyntax_1 As System.Windows.Forms.GroupBox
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

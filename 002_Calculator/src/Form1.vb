Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent runs. Code that touches a
    ''' control must come after this call, never before it.
    ''' </summary>
    Public Sub New()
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

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public controls can be reached from outside the assembly, while Friend ones stay inside the
    ''' project. Changing a modifier changes what other code is able to reach.
    ''' </summary>
    Public WithEvents txtLogBase As System.Windows.Forms.TextBox
    Public WithEvents TextMax As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents fraEntry As System.Windows.Forms.GroupBox
    Public WithEvents txtEntry As System.Windows.Forms.TextBox
    Public WithEvents fraAnswer As System.Windows.Forms.GroupBox
    Public WithEvents BtCalculate As System.Windows.Forms.Button
    Public WithEvents fraDecimal As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DomainUpDown holds a list of items, so its Text and SelectedItem are strings, not numbers.
    ''' Any decimal-place count taken from it has to be parsed.
    ''' </summary>
    Friend WithEvents DemcialUpDown As System.Windows.Forms.DomainUpDown
    Public WithEvents fraAnsType As System.Windows.Forms.GroupBox
    Public WithEvents RbtHex As System.Windows.Forms.RadioButton
    Public WithEvents RbtOct As System.Windows.Forms.RadioButton
    Public WithEvents RbtBin As System.Windows.Forms.RadioButton
    Public WithEvents RbtDec As System.Windows.Forms.RadioButton
    Public WithEvents fraLogBase As System.Windows.Forms.GroupBox
    Public WithEvents fraAngMode As System.Windows.Forms.GroupBox
    Public WithEvents RbtRadian As System.Windows.Forms.RadioButton
    Public WithEvents RbtDegree As System.Windows.Forms.RadioButton
    Public WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TextDiv As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TextMed As System.Windows.Forms.TextBox
    Friend WithEvents BtReset As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

#End Region
    ''' <summary>
    ''' These fields are set only here, when the form is constructed. radmod starts True and angmod
    ''' starts False, so the two flags begin in opposite states.
    ''' </summary>
    Dim radmod As Boolean = True
    Dim angmod As Boolean = False
    Dim Basemod As String = ""


End Class

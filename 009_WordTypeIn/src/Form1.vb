' Runs a typing drill: random letter groups or text from a chosen file fill 462 characters across
' seven source labels. Each keystroke on Panel1 is echoed in the matching input label and compared
' with the source character at the same index. subRandom and subOpenTxt both reset the counters,
' stop Timer1 and show the Enter prompt. Panel1_KeyPress then starts Timer1 on Enter, counts typed
' and correct characters, and grades speed and accuracy at the end, while Timer1 updates the live
' score and Timer2 slides the score label sideways.
Option Explicit

Partial Public Class Form1
    ''' <summary>
    ''' Index 0 is unused; entries 1 to 7 pair each source row label with the input label under it,
    ''' as filled in form1_Load.
    ''' </summary>
    Dim lbSource(7) as Label
    Dim lbInput(7) As Label
    ''' <summary>
    ''' Both arrays are used from index 1, so sSource(i) and sInput(i) hold the i-th character of
    ''' the text and its typed counterpart.
    ''' </summary>
    Dim sSource(463) As Char
    Dim sInput(463) As Char
    ''' <summary>
    ''' iNum counts characters typed, iCorrect the matches and iSecond the running seconds; all
    ''' three are reset whenever new text is loaded.
    ''' </summary>
    Dim iNum As Integer, iCorrect As Integer
    Dim iSecond As Integer
    ''' <summary>
    ''' x and y give the score label position moved by Timer2; x starts at 0 because Load sets only
    ''' y.
    ''' </summary>
    Dim x As Integer,y as Integer,k as integer
    Dim bMoveLeft As Boolean = True

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub
    '窗体初始化
    Private Sub form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        y = 8
        lbPerformance.Location = New Point(x, y)
        lbSource(1) = Label1
        lbSource(2) = Label3
        lbSource(3) = Label5
        lbSource(4) = Label7
        lbSource(5) = Label9
        lbSource(6) = Label11
        lbSource(7) = Label13
        lbInput(1) = Label2
        lbInput(2) = Label4
        lbInput(3) = Label6
        lbInput(4) = Label8
        lbInput(5) = Label10
        lbInput(6) = Label12
        lbInput(7) = Label14
        lbStart.Text = "按回车键开始计时"
        lbStart.Visible = False
        ' The timer stays off until Enter is pressed after text is loaded; with a 1000 ms interval
        ' each tick adds one second.
        Timer1.Enabled = False
        Timer1.Interval = 1000
        ToolBarButton3.Enabled = False

        Dim i As Integer
            For i = 1 To 7
                lbSource(i).Text = ""
                lbInput(i).Text = ""
            Next
        iNum = 0
        iCorrect = 0
        iSecond = 0
    End Sub
    '子过程－－生成随机字符串
    Private Sub subRandom()
        Dim i As Integer
       
            For i = 1 To 7
                lbSource(i).Text = ""
            Next

            Randomize()
            For i = 1 To 7 * 66
                ' Every eighth position is a space, at i = 8, 16, 24 and so on, so the letters
                ' appear in groups of seven.
                If i Mod 8 = 0 Then
                    sSource(i) = " "c      '每8个插入一个空格
                    ' Rows hold 66 characters each: i = 66 lands in row 1 and i = 67 in row 2.
                    lbSource(Int((i - 1) / 66 + 1)).Text = lbSource(Int((i - 1) / 66 + 1)).Text & " " '控件中显示的有空格
                Else
                    ' Rnd returns a value below 1, so the character codes run from 97 to 122.
                    sSource(i) = Chr(Int(Rnd() * 26 + 97))
                    lbSource(Int((i - 1) / 66 + 1)).Text = lbSource(Int((i - 1) / 66 + 1)).Text & sSource(i)
                End If
            Next

            iNum = 0
            iCorrect = 0
            iSecond = 0

            For i = 1 To 7
                lbInput(i).Text = ""
            Next
            For i = 1 To 7 * 66
                sInput(i) = ""
            Next

            lbPerformance.Text = ""
            Timer1.Enabled = False
            lbStart.Text = "按回车键开始计时"
            lbStart.Visible = True
            ' Focus goes to Panel1 so that the following keystrokes raise Panel1_KeyPress.
            Panel1.Focus()
            ToolBarButton3.Enabled = False
    End Sub
    '子过程--打开文本文件生成字符串
    Private Sub subOpenTxt()
        Dim i As Integer
        Dim str As String
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            For i = 1 To 7
                lbSource(i).Text = ""
            Next

            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            Do While Not EOF(1)
                str = str & LineInput(1)
                ' Reading stops once more than 462 characters are held; lines are joined directly,
                ' so line breaks do not appear in the text.
                If str.Length > 7 * 66 Then Exit Do '文本信息多于7行,删除
            Loop
            ' For an empty file the labels stay cleared and the counters and timer are left as
            ' they were.
            If str = "" Then
                FileClose(1)
                Exit Sub
            End If
            Do While str.Length < 7 * 66
                ' Short text repeats by doubling: 100 characters become 200, 400, then 800, of
                ' which the first 462 are kept.
                str = str & str    '文本信息一行不够7行,循环补齐
            Loop
            FileClose(1)
            ' The leading space fills index 0, so the file's k-th character sits at index k,
            ' matching the indexing used by the typing checks.
            sSource = (" " & str.Substring(0, 7 * 66)).ToCharArray()

            For i = 1 To 7 * 66
                lbSource(Int((i - 1) / 66 + 1)).Text = lbSource(Int((i - 1) / 66 + 1)).Text & sSource(i)
            Next

            iNum = 0
            iCorrect = 0
            iSecond = 0

            For i = 1 To 7
                lbInput(i).Text = ""
            Next
            For i = 1 To 7 * 66
                sInput(i) = ""
            Next

            lbPerformance.Text = ""
            Timer1.Enabled = False
            lbStart.Text = "按回车键开始计时"
            lbStart.Visible = True
            Panel1.Focus()
            ToolBarButton3.Enabled = False
        End If
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are chosen by position: 0 loads random text, 1 opens a file, 2 pauses or
        ' resumes, and 3 closes the form.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                subRandom()
            Case 1
                subOpenTxt()
            Case 2
                ' The caption doubles as state: while it reads 暂停 the timer is running, so a press
                ' stops it and switches the caption to 计时.
                If ToolBarButton3.Text = "暂停(&P)" Then
                    Timer1.Enabled = False
                    ToolBarButton3.Text = "计时(&S)"
                Else
                    Timer1.Enabled = True
                    ToolBarButton3.Text = "暂停(&P)"
                End If
                Panel1.Focus()
            Case 3
                Me.Close()
        End Select
    End Sub

    Private Sub mRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRandom.Click
        subRandom()
    End Sub

    Private Sub mOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mOpen.Click
        subOpenTxt()
    End Sub

    ''' <summary>
    ''' Unlike the toolbar's Me.Close, End stops the whole program at once.
    ''' </summary>
    Private Sub mExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mExit.Click
        End
    End Sub

    Private Sub Panel1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Panel1.KeyPress
        ' Once 461 characters have been typed, the next key press grades the result instead of
        ' being recorded.
        If iNum = 7 * 66 - 1 Then  '练习结束
            If lbStart.Visible Then Exit Sub    ' the rating is shown once; later keys do nothing
            Timer1.Enabled = False
            lbStart.Text = "测试结束"
            lbStart.Visible = True
            ' Speed is characters per minute: 461 characters in 50 seconds gives Int(553.2) = 553.
            ' The checks are exclusive, so only the best rating met is shown, and 不及格 when none is met.
            If Int(60 * iNum / iSecond) >= 550 And Int(100 * iCorrect / iNum) >= 90 Then
                MessageBox.Show("哇，真棒，您的打字速度和正确率都非常优秀哦。", "优秀", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Int(60 * iNum / iSecond) >= 450 And Int(100 * iCorrect / iNum) >= 80 Then
                MessageBox.Show("不错哦，继续努力，一定会成功。", "良", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Int(60 * iNum / iSecond) >= 350 And Int(100 * iCorrect / iNum) >= 60 Then
                MessageBox.Show("嗯，还不错，继续努力哦。", "及格", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("还要继续努力才行哦，加油吧。", "不及格", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf lbStart.Visible Then    '用户应该按回车键开始
            If e.KeyChar = ChrW(Keys.Enter) Then
                lbStart.Visible = False
                Timer1.Enabled = True
                ToolBarButton3.Enabled = True
            End If
        ElseIf Timer1.Enabled Then    '练习开始
            Select Case e.KeyChar
                Case ChrW(Keys.Enter)
                    ' The row comes from the count before it is incremented: with iNum = 66, the
                    ' 67th character goes into row 2.
                    lbInput(Int(iNum / 66 + 1)).Text = lbInput(Int(iNum / 66 + 1)).Text & " "    '回车键显示一个空格
                    iNum += 1
                    sInput(iNum) = " "
                Case Else
                    lbInput(Int(iNum / 66 + 1)).Text = lbInput(Int(iNum / 66 + 1)).Text & e.KeyChar
                    iNum += 1
                    sInput(iNum) = e.KeyChar
            End Select
            '根据数组对应比较正误
            If sInput(iNum) = sSource(iNum) Then
                iCorrect = iCorrect + 1
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        iSecond += 1
        ' Speed is characters per minute: 30 characters after 10 ticks gives 180. Math.Max keeps
        ' the accuracy division defined before the first key.
        lbPerformance.Text = "共用了" & iSecond & "秒，速度" & Int(60 * iNum / iSecond) & "字/分，正确率：" & iCorrect & "/" & iNum & "=" & Int(100 * iCorrect / Math.Max(iNum, 1)) & "%"
    End Sub
    '弹出关于窗体
    Private Sub mAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAbout.Click
        ' Each click opens a new, non-modal Form2 instance.
        Dim f2 As New Form2()
        f2.Show()
    End Sub

    ''' <summary>
    ''' Slides lbPerformance back and forth along the panel. bMoveLeft = True means it is moving left.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' With x starting at 0, the first tick moves the label to -1, which already meets the left
        ' edge and turns it right until its right side reaches the form's width.
        If bMoveLeft = True Then
            x-=1
            lbPerformance.Location = New Point(x, y)
            If lbPerformance.Left<=0 Then
                bMoveLeft = false
            End If

        Else

            x+=1
            lbPerformance.Location = New Point(x, y)
            If lbPerformance.Left+lbPerformance.Width >= Me.Width Then
                bMoveLeft = true
            End If

        End If

    End Sub
End Class

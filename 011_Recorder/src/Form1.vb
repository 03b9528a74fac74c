' The form plays an audio file through the MediaPlayer ActiveX control and repeats a marked
' segment between StartPoint and EndPoint, next to a rich text box for typing dictation. MenuOpen
' sets the segment to the whole track, sizes the track bar and starts Timer1. After that, each
' tick refreshes the labels and the track bar. When the position reaches EndPoint, the tick either
' jumps back to StartPoint or stops, depending on PlayFlag. The mark, nudge and BtEqual handlers
' only change these shared fields, so their effect shows on the next tick. Most menu items forward
' to the matching button.
Imports AxMediaPlayer
'响声, 演示只播放MP3文件
'带有标记点
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Segment bounds in seconds of the player's position, read by Timer1_Tick on every tick and
    ''' written by the mark, nudge and BtEqual handlers.
    ''' </summary>
    Public StartPoint As Single
    Public EndPoint As Single
    ''' <summary>
    ''' True makes the tick loop back to StartPoint at EndPoint, and False makes it stop there.
    ''' BtCircle and BtNormal set it, and it starts True, so a newly opened file repeats.
    ''' </summary>
    Public PlayFlag As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub BtPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPlay.Click

        AxMediaPlayer1.Play()
        BtPause.Enabled = True
        BtStop.Enabled = True
    End Sub
    Private Sub BtPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtPause.Click

        BtStop.Enabled = True
        BtPlay.Enabled = True
        AxMediaPlayer1.Pause()
    End Sub
    Private Sub BtStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtStop.Click

        AxMediaPlayer1.Stop()
        BtPlay.Enabled = True
        BtPause.Enabled = False
    End Sub
    ''' <summary>
    ''' Seeks to the bar's value, which counts whole seconds because the bar's range is set from
    ''' Duration.
    ''' </summary>
    Private Sub TkProgress_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TKProgress.Scroll

        AxMediaPlayer1.CurrentPosition = TKProgress.Value
    End Sub
    ''' <summary>
    ''' Drives every display update and the segment looping. MenuOpen enables it only after Play
    ''' succeeds.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static keeps the count between ticks. LbFlash is blank for four ticks and shows text on
        ' the fifth, then the count restarts, so the label blinks once every five ticks.
        Static intTicks As Integer
        LbFlash.Text = ""
        intTicks += 1
        If intTicks = 5 Then LbFlash.Text = "Playing" : intTicks = 0
        Dim intCurrentPosition As Integer
        Dim intDuration As Integer
        ' Assigning to Integer rounds the position and duration to whole seconds before they are
        ' split for display.
        intCurrentPosition = AxMediaPlayer1.CurrentPosition
        intDuration = AxMediaPlayer1.Duration
        Dim positionMinutes, positionSeconds, minutes, seconds As Integer
        ' Splits seconds into minutes and seconds, e.g. 125 gives 2 and 5, shown as
        ' "02:05.0".
        positionMinutes = intCurrentPosition \ 60
        positionSeconds = intCurrentPosition Mod 60
        minutes = intDuration \ 60
        seconds = intDuration Mod 60
        ' The seconds are whole numbers, so the "00.0" format always ends in .0; 5 seconds shows
        ' as "05.0".
        LbRate.Text = "速度 " & (AxMediaPlayer1.Rate * 16).ToString & "Kbps" & "  " & _
        Format(positionMinutes, "00") & ":" & _
        Format(positionSeconds, "00.0") & "/" & _
        Format(minutes, "00") & ":" & _
        Format(seconds, "00.0")
        ' The range is refreshed every tick and set before Value. Setting a Value outside
        ' Minimum..Maximum would throw.
        TKProgress.Maximum = AxMediaPlayer1.Duration
        TKProgress.Minimum = 0
        TKProgress.Value = AxMediaPlayer1.CurrentPosition
        ' StartPoint is a Single, so both operators round it first; 125.6 gives 2 minutes and 6
        ' seconds, shown as "02:06.0".
        minutes = StartPoint \ 60
        seconds = StartPoint Mod 60
        LbStart.Text = Format(minutes, "00") & ":" & Format(seconds, "00.0")
        ' The check runs once per tick, so playback can pass EndPoint by up to one timer interval
        ' before it jumps or stops.
        If AxMediaPlayer1.CurrentPosition >= EndPoint Then
            If PlayFlag Then
                AxMediaPlayer1.CurrentPosition = StartPoint
            Else
                AxMediaPlayer1.Stop()
            End If
        End If
        minutes = EndPoint \ 60
        seconds = EndPoint Mod 60
        LbEnd.Text = Format(minutes, "00") & ":" & Format(seconds, "00.0")
        ' The position is read again after a possible jump, so the bar shows StartPoint at once.
        TKProgress.Value = AxMediaPlayer1.CurrentPosition
        ' LbTk is a strip over the track bar that spans the segment. With a width of 300, a
        ' duration of 200 and a segment from 50 to 150, its left edge is Left + 75 + 13 and its
        ' width is 300 * 100 / 200 / 1.1, about 136.
        LbTk.Left = TKProgress.Left + TKProgress.Width * StartPoint / AxMediaPlayer1.Duration + 13
        LbTk.Width = TKProgress.Width * (EndPoint - StartPoint) / AxMediaPlayer1.Duration / 1.1
        ' The tooltips and TopMost follow the check boxes on each tick, not on their own change
        ' events.
        If ChkShowTips.Checked = True Then
            ToolTip1.Active = True
        Else
            ToolTip1.Active = False
        End If
        Me.TopMost = ChkTopMost.Checked
    End Sub
    ''' <summary>
    ''' A left click marks the start at the current position, and a right click resets it to the
    ''' file's beginning. MenuStart1 calls this handler with a made-up left click.
    ''' </summary>
    Private Sub BtStart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtStart.MouseDown
        If e.Button = MouseButtons.Right Then
            StartPoint = 0 : Exit Sub
        End If
        StartPoint = AxMediaPlayer1.CurrentPosition
    End Sub

    ''' <summary>
    ''' Moves the start one second earlier and clamps it at 0, disabling this button there. It also
    ''' re-enables the opposite button.
    ''' </summary>
    Private Sub BtStartUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtStartUP.Click
        StartPoint -= 1
        BtStartDown.Enabled = True
        If StartPoint <= 0 Then
            StartPoint = 0 : BtStartUP.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the start one second later and clamps it at Duration, disabling this button there.
    ''' </summary>
    Private Sub BtStartDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtStartDown.Click
        StartPoint += 1
        BtStartUP.Enabled = True
        If StartPoint >= AxMediaPlayer1.Duration Then
            StartPoint = AxMediaPlayer1.Duration : BtStartDown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the end one second later and clamps it at Duration.
    ''' </summary>
    Private Sub BtEndDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEndDown.Click
        EndPoint += 1
        BtEndUp.Enabled = True
        If EndPoint >= AxMediaPlayer1.Duration Then
            EndPoint = AxMediaPlayer1.Duration : BtEndDown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the end one second earlier and clamps it at 0.
    ''' </summary>
    Private Sub BtEndUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEndUp.Click
        EndPoint -= 1
        BtEndDown.Enabled = True
        If EndPoint <= 0 Then
            EndPoint = 0 : BtEndUp.Enabled = False
        End If
    End Sub

    Private Sub BtBackStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBackStart.Click
        AxMediaPlayer1.CurrentPosition = 0
    End Sub

    Private Sub BtForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtForward.Click
        ' Steps by the NUDInterval value in seconds. Neither this nor the backward step clamps the
        ' result here.
        AxMediaPlayer1.CurrentPosition += NUDInterval.Value
    End Sub

    Private Sub BtBackWard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtBackWard.Click
        AxMediaPlayer1.CurrentPosition -= NUDInterval.Value
    End Sub

    ''' <summary>
    ''' Moves the segment forward by its own length and seeks to the new start. Start 10 and end 25
    ''' give length 15, so the new segment runs from 25 to 40, cut to Duration if longer.
    ''' </summary>
    Private Sub BtEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtEqual.Click
        Dim m_Equal As Single = EndPoint - StartPoint
        StartPoint = EndPoint
        EndPoint += m_Equal
        If EndPoint >= AxMediaPlayer1.Duration Then
            EndPoint = AxMediaPlayer1.Duration
        End If
        AxMediaPlayer1.CurrentPosition = StartPoint
    End Sub

    Private Sub BtNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtNormal.Click
        ' LbTk's colour shows the mode: red plays through once, and blue (BtCircle) loops.
        PlayFlag = False
        LbTk.BackColor = Color.IndianRed
    End Sub

    Private Sub BtCircle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCircle.Click
        PlayFlag = True
        LbTk.BackColor = Color.MediumBlue
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The dialog's result is not checked, so the dialog's current font or colour is applied
        ' whether or not the user confirms.
        With FontDialog1
            .ShowDialog()
            RichTextBox1.Font = .Font
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With ColorDialog1
            .ShowDialog()
            RichTextBox1.BackColor = .Color
        End With
    End Sub

    ''' <summary>
    ''' Replaces the box's text with a chosen .txt file, read line by line with CRLF appended to
    ''' each line.
    ''' </summary>
    Private Sub BtOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOpen.Click
        Dim FILENAME As String
        Dim sr As System.IO.StreamReader
        Dim mystr As String
        With OpenFileDialog1
            .Title = "打开听写记录"
            .CheckFileExists = True
            .CheckPathExists = True
            .Multiselect = False
            .Filter = "文本文件(*.txt)|*.txt"
            If .ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            Else
                FILENAME = .FileName
            End If

        End With
        RichTextBox1.Text = ""
        sr = System.IO.File.OpenText(FILENAME)
        mystr = sr.ReadLine()
        Do Until mystr Is Nothing
            RichTextBox1.AppendText(mystr + vbCrLf)
            mystr = sr.ReadLine()
        Loop
        sr.Close()
    End Sub

    Private Sub BtSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtSave.Click
        Dim FileName As String
        Dim sw As System.IO.StreamWriter
        Dim newstr As String

        ' An empty box shows a message and returns before any dialog opens.
        If RichTextBox1.Text = Nothing Then
            MsgBox("当前听写区为空", , "多媒体播放器")
            Exit Sub
        End If
        With SaveFileDialog1
            .Title = "保存听写记录"

            .CheckFileExists = False
            .CheckPathExists = True
            .Filter = "文本文件(*.txt)|*.txt"
            If .ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If
            FileName = .FileName
        End With
        ' CreateText overwrites an existing file of that name.
        sw = System.IO.File.CreateText(FileName)
        ' newstr starts as Nothing, so the loop body runs once, writes the whole text and removes
        ' it from the box. The box is left empty after saving.
        Do While newstr Is Nothing
            newstr = RichTextBox1.Text
            sw.WriteLine(newstr)
            RichTextBox1.Text = RichTextBox1.Text.Remove(0, newstr.Length)
        Loop
        sw.Close()
    End Sub


    ''' <summary>
    ''' Attached at run time to each recent-file menu item that MenuOpen adds. It only shows a
    ''' message.
    ''' </summary>
    Private Sub mitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("这是历史文件")

    End Sub


    ''' <summary>
    ''' Loads a file into the player, starts playback and prepares the segment, track bar and timer
    ''' in that order.
    ''' </summary>
    Private Sub MenuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpen.Click
        Dim m_File As String
        BtStop.Enabled = True
        BtPause.Enabled = True
        With OpenFileDialog1
            .Title = "打开语音文件"
            .CheckFileExists = True
            .CheckPathExists = True
            .Multiselect = False
            .Filter = "mp3文件(*.mp3)|*.mp3|所有文件(*.*)|*.*"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            m_File = .FileName
        End With
        Me.Text = m_File
        AxMediaPlayer1.FileName = m_File
        ' Sets the control's own display mode to time.
        AxMediaPlayer1.DisplayMode = MediaPlayer.MPDisplayModeConstants.mpTime
        ' If Play throws, the handler stops the timer of a file opened before and exits before the
        ' segment, track bar and timer are set up for this file.
        Try
            AxMediaPlayer1.Play()
        Catch
            Timer1.Enabled = False
            MsgBox("对不起，不能播放此格式语音文件", , "PC复读机")
            Exit Sub
        End Try


        Dim startMinutes, startSeconds, minutes, seconds As Integer
        Dim m_Start As Single
        ' A new file's segment covers the whole track.
        StartPoint = 0
        EndPoint = AxMediaPlayer1.Duration
        ' m_Start is zero here, so LbStart shows "00:00.0".
        startMinutes = m_Start \ 60
        startSeconds = m_Start Mod 60
        LbStart.Text = Format(startMinutes, "00") & ":" & Format(startSeconds, "00.0")
        minutes = EndPoint \ 60
        seconds = EndPoint Mod 60
        LbEnd.Text = Format(minutes, "00") & ":" & Format(seconds, "00.0")
        TKProgress.Minimum = 0
        TKProgress.Maximum = AxMediaPlayer1.Duration
        ' The timer starts only now, after Duration is known and the bar's range is set.
        Timer1.Enabled = True
        Dim mitem As MenuItem
        ' Every successful open adds an item, so opening the same file twice lists it twice.
        mitem = New MenuItem(m_File)
        '加载动态菜单上，并添加相应事件
        AddHandler mitem.Click, AddressOf mitem_Click
        MenuList.MenuItems.Add(mitem)
        LbFile.Text = m_File
    End Sub

    Private Sub MenuOpenListen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpenListen.Click
        BtOpen.PerformClick()
    End Sub

    Private Sub MenuSaveListen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveListen.Click
        BtSave.PerformClick()
    End Sub

    ''' <summary>
    ''' A left click marks the end at the current position, and a right click resets it to the
    ''' file's end.
    ''' </summary>
    Private Sub BtEnd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtEnd.MouseDown
        If e.Button = MouseButtons.Right Then
            EndPoint = AxMediaPlayer1.Duration : Exit Sub
        End If
        EndPoint = AxMediaPlayer1.CurrentPosition
    End Sub

    Private Sub MenuStart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuStart1.Click
        ' The made-up left-button event makes the handler take the current position instead of
        ' resetting.
        BtStart_MouseDown(BtStart, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Sub MenuEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEnd.Click
        BtEnd_MouseDown(BtEnd, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    Private Sub MenuPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPlay.Click
        AxMediaPlayer1.Play()
    End Sub

    Private Sub MenuPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPause.Click
        AxMediaPlayer1.Pause()
    End Sub

    Private Sub MenuBackStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBackStart.Click
        BtBackStart.PerformClick()
    End Sub

    Private Sub MenuEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEqual.Click
        BtEqual.PerformClick()
    End Sub

    Private Sub MenuBackward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBackward.Click
        BtBackWard.PerformClick()
    End Sub

    Private Sub MenuForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuForward.Click
        BtForward.PerformClick()
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        MsgBox("多媒体播放器", , "帮助")
    End Sub

    ''' <summary>
    ''' Stop and Pause start disabled until a Play enables them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LbStart.Text = "录音开始点"
        LbEnd.Text = "录音结束点"
        BtStop.Enabled = False
        ChkTopMost.Checked = False
        BtPause.Enabled = False

    End Sub
    ''' <summary>
    ''' Closing goes ahead only if the user answers Yes; No cancels it.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If MsgBox("确定要关闭本例程序吗？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub
    Private Sub RbtRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtRight.Click
        ' The three radio buttons set the control's Balance to 1, -1 or 0.
        AxMediaPlayer1.Balance = 1
    End Sub
    Private Sub RbtLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtLeft.Click
        AxMediaPlayer1.Balance = -1
    End Sub
    Private Sub RbtBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtBalance.Click
        AxMediaPlayer1.Balance = 0
    End Sub


End Class

Imports System.Reflection

Public Class RecorderTests

    ''' <summary>
    ''' The GUID keeps each test instance's files apart.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "recorder-tests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Texts of every message box answered through Answer, in order, across the whole test.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    ' Runs the action; each file dialog it opens gets the path typed into it (no path: answered with reply), a message box is answered with reply and its text kept.
    Private Sub Answer(ByVal action As Action, Optional ByVal dialog As FileDialog = Nothing, Optional ByVal file As String = Nothing,
                       Optional ByVal reply As DialogResult = DialogResult.OK)
        ' Without a file the handler is Nothing, so dialogs are answered by reply alone; for
        ' example, Cancel cancels an open dialog.
        Messages.AddRange(WithModal(action, reply, If(file Is Nothing, Nothing, New Action(Of Form)(Sub(f) ChooseFile(dialog, file)))))
    End Sub

    ' Lets the form's timer run for a while.
    Private Shared Sub Pump(ByVal milliseconds As Integer)
        ' DoEvents every 10 ms lets Timer1 ticks and player updates run on this thread while the
        ' test waits.
        Dim watch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' A file of MPEG-1 layer III frames at 128 kbit/s: 16,000 bytes a second.
    Private Function MakeMp3(ByVal seconds As Integer) As String
        ' The array length sets the length of the sound: ten seconds give 160,000 bytes; after the
        ' first four header bytes, the rest stays zero.
        Dim data(seconds * 16000 - 1) As Byte
        data(0) = &HFF : data(1) = &HFB : data(2) = &H90 : data(3) = &H64
        ' The name is always sample.mp3, so every call overwrites the file, and the first test
        ' rebuilds the path from that name.
        Dim file = Path.Combine(Folder, "sample.mp3")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    ' A form that shows a ten-second MP3 opened through 文件 › 打开.
    Private Function OpenedForm() As Recorder.Form1
        Dim form As New Recorder.Form1
        form.Show()
        ' Answer types the path into OpenFileDialog1 when MenuOpen shows it.
        Answer(AddressOf form.MenuOpen.PerformClick, form.OpenFileDialog1, MakeMp3(10))
        Return form
    End Function

    Private Shared Sub Press(ByVal button As Button, ByVal mouse As MouseButtons)
        ' Raises MouseDown with the chosen button; BtStart and BtEnd act differently on left and
        ' right presses, which PerformClick cannot express.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {New MouseEventArgs(mouse, 1, 1, 1, 0)})
    End Sub

    <Fact>
    Public Sub OpeningAnMp3PlaysItAsTheSegmentAndAddsItToTheHistory()
        Using form = OpenedForm()
            Dim file = Path.Combine(Folder, "sample.mp3")
            ' Opening makes the segment the whole file, 0 to 10 seconds, with the end shown as
            ' 00:10.0.
            Assert.Equal(0, form.StartPoint)
            Assert.Equal(10, form.EndPoint, 3)
            Assert.Equal("00:10.0", form.LbEnd.Text)
            Assert.Equal(file, form.Text)
            Assert.Equal(file, form.LbFile.Text)
            ' After 400 ms the player should be between 0.2 and 2 seconds in; LbRate ends with the
            ' total length.
            Pump(400)
            Assert.EndsWith("/00:10.0", form.LbRate.Text)
            Assert.InRange(form.TKProgress.Value, 0, 1)
            Assert.InRange(form.AxMediaPlayer1.CurrentPosition, 0.2, 2)
            ' The opened file heads the MenuList history, and choosing it there only brings the
            ' 这是历史文件 box.
            Assert.Equal(file, form.MenuList.MenuItems(0).Text)
            Answer(AddressOf form.MenuList.MenuItems(0).PerformClick)
            Assert.Equal({"这是历史文件"}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AFileThatIsNotMp3CannotBePlayedAndStopsTheTimer()
        Using form = OpenedForm()
            Dim text = Path.Combine(Folder, "notes.mp3")
            File.WriteAllText(text, "not sound")
            ' A text file with an .mp3 name is refused with a box; Timer1 stops and the history
            ' keeps its single entry.
            Answer(AddressOf form.MenuOpen.PerformClick, form.OpenFileDialog1, text)
            Assert.Equal({"对不起，不能播放此格式语音文件"}, Messages)
            Assert.False(form.Timer1.Enabled)
            Assert.Equal(1, form.MenuList.MenuItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PlayPauseSeekAndJumpByTheInterval()
        Using form = OpenedForm()
            Dim player = form.AxMediaPlayer1
            ' After a pause, CurrentPosition stays fixed through 300 ms of pumping.
            form.BtPause.PerformClick()
            Dim paused = player.CurrentPosition
            Pump(300)
            Assert.Equal(paused, player.CurrentPosition)
            ' Forward and back move by NUDInterval seconds: from a paused position p, forward
            ' gives p + 3 and back returns to p.
            form.NUDInterval.Value = 3
            form.BtForward.PerformClick()
            Assert.Equal(paused + 3, player.CurrentPosition, 3)
            form.BtBackWard.PerformClick()
            Assert.Equal(paused, player.CurrentPosition, 3)
            form.TKProgress.Value = 7
            ' Setting Value does not raise Scroll, so OnScroll is called to make the form seek to
            ' 7 seconds.
            GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TKProgress, {EventArgs.Empty})
            Assert.Equal(7, player.CurrentPosition, 3)
            form.BtBackStart.PerformClick()
            Assert.Equal(0, player.CurrentPosition)
            form.BtPlay.PerformClick()
            Pump(300)
            ' Stop brings the position back to 0 once the timer has run.
            form.BtStop.PerformClick()
            Pump(200)
            Assert.Equal(0, player.CurrentPosition)
        End Using
    End Sub

    <Fact>
    Public Sub TheSegmentRepeatsInLoopAndStopsAtItsEndInNormalAndItsStartStopsAtZero()
        Using form = OpenedForm()
            Dim player = form.AxMediaPlayer1
            form.BtPause.PerformClick()
            ' A left press on BtStart or BtEnd takes the current position, 2 and then 3 seconds.
            player.CurrentPosition = 2
            Press(form.BtStart, MouseButtons.Left)
            player.CurrentPosition = 3
            Press(form.BtEnd, MouseButtons.Left)
            Assert.Equal({2.0F, 3.0F}, {form.StartPoint, form.EndPoint})
            ' While the 2–3 second segment plays for 400 ms, the position stays inside it.
            form.BtPlay.PerformClick()
            Pump(400)
            Assert.InRange(player.CurrentPosition, 2, 2.99)
            ' In normal mode, starting at 2.8 seconds, playback passes the 3-second end within 600
            ' ms and stops at 0.
            form.BtNormal.PerformClick()
            player.CurrentPosition = 2.8
            Pump(600)
            Assert.Equal(0, player.CurrentPosition)
            ' Each of these buttons moves its point by one second: the start goes from 2 to 3 and
            ' the end from 3 to 2.
            form.BtStartDown.PerformClick()
            form.BtEndUp.PerformClick()
            Assert.Equal({3.0F, 2.0F}, {form.StartPoint, form.EndPoint})
            ' A right press resets the point: the start to 0, the end to the file's 10 seconds.
            Press(form.BtStart, MouseButtons.Right)
            Press(form.BtEnd, MouseButtons.Right)
            Assert.Equal({0.0F, 10.0F}, {form.StartPoint, form.EndPoint})
            ' At 0, BtStartUP leaves the start at 0 and disables itself; BtStartDown enables it
            ' again.
            form.BtStartUP.PerformClick()
            Assert.Equal(0, form.StartPoint)
            Assert.False(form.BtStartUP.Enabled)
            form.BtStartDown.PerformClick()
            Assert.True(form.BtStartUP.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheMenuItemsSetTheSegmentAtThePosition()
        Using form = OpenedForm()
            form.BtPause.PerformClick()
            form.AxMediaPlayer1.CurrentPosition = 3
            form.MenuStart1.PerformClick()
            form.AxMediaPlayer1.CurrentPosition = 5
            form.MenuEnd.PerformClick()
            Assert.Equal({3.0F, 5.0F}, {form.StartPoint, form.EndPoint})
        End Using
    End Sub

    <Fact>
    Public Sub TopMostFollowsTheBoxAfterATick()
        Using form = OpenedForm()
            ' TopMost follows the box only when the timer ticks, hence the pumping.
            form.ChkTopMost.Checked = True
            Pump(300)
            Assert.True(form.TopMost)
            form.ChkTopMost.Checked = False
            Pump(300)
            Assert.False(form.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub PlayBeforeAnyFileDoesNothing()
        Using form As New Recorder.Form1
            form.Show()
            ' With no file loaded, play leaves the position at 0 and shows no box.
            form.BtPlay.PerformClick()
            Assert.Equal(0, form.AxMediaPlayer1.CurrentPosition)
        End Using
    End Sub

    <Fact>
    Public Sub TheEqualButtonMovesTheSegmentByItsLengthUpToTheEnd()
        Using form = OpenedForm()
            form.BtPause.PerformClick()
            ' Equal shifts the segment by its own length and seeks to the new start: 2–5 becomes
            ' 5–8, and then 8–11 is cut at the file's 10-second end.
            form.StartPoint = 2
            form.EndPoint = 5
            form.BtEqual.PerformClick()
            Assert.Equal({5.0F, 8.0F}, {form.StartPoint, form.EndPoint})
            Assert.Equal(5, form.AxMediaPlayer1.CurrentPosition, 3)
            form.BtEqual.PerformClick()
            Assert.Equal({8.0F, 10.0F}, {form.StartPoint, form.EndPoint})
        End Using
    End Sub

    <Fact>
    Public Sub TheBalanceButtonsChooseTheChannel()
        Using form = OpenedForm()
            ' Balance is -1 for the left channel, 1 for the right and 0 for both.
            form.RbtLeft.PerformClick()
            Assert.Equal(-1, form.AxMediaPlayer1.Balance)
            form.RbtRight.PerformClick()
            Assert.Equal(1, form.AxMediaPlayer1.Balance)
            form.RbtBalance.PerformClick()
            Assert.Equal(0, form.AxMediaPlayer1.Balance)
        End Using
    End Sub

    <Fact>
    Public Sub ThePadOpensAndSavesText()
        Using form As New Recorder.Form1
            form.Show()
            ' An empty pad brings only the 当前听写区为空 box.
            Answer(AddressOf form.BtSave.PerformClick)
            Assert.Equal({"当前听写区为空"}, Messages)
            form.RichTextBox1.Text = "笔记"
            ' Cancelling the open dialog leaves the pad as it was.
            Answer(AddressOf form.BtOpen.PerformClick, reply:=DialogResult.Cancel)
            Assert.Equal("笔记", form.RichTextBox1.Text)
            Dim notes = Path.Combine(Folder, "notes.txt")
            File.WriteAllLines(notes, {"第一句", "second line"})
            Answer(AddressOf form.BtOpen.PerformClick, form.OpenFileDialog1, notes)
            ' Take(2) skips a possible empty line after the file's final line break.
            Assert.Equal({"第一句", "second line"}, form.RichTextBox1.Lines.Take(2))
            Dim saved = Path.Combine(Folder, "saved.txt")
            Answer(AddressOf form.BtSave.PerformClick, form.SaveFileDialog1, saved)
            Assert.Equal({"第一句", "second line"}, File.ReadAllLines(saved).Take(2))
            ' Saving also clears the pad.
            Assert.Equal("", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingAndExitAskAndNoKeepsTheFormOpen()
        ' No Using block: answering Yes closes and disposes the form itself.
        Dim form As New Recorder.Form1
        form.Show()
        ' Closing and 退出 ask the same question; No keeps the form open, Yes disposes it, three
        ' boxes in all.
        Answer(AddressOf form.Close, reply:=DialogResult.No)
        Answer(AddressOf form.MenuItem3.PerformClick, reply:=DialogResult.No)
        Assert.True(form.Visible)
        Answer(AddressOf form.MenuItem3.PerformClick, reply:=DialogResult.Yes)
        Assert.True(form.IsDisposed)
        Assert.Equal(Enumerable.Repeat("确定要关闭本例程序吗？", 3), Messages)
    End Sub

End Class

Imports System.IO
Imports System.Reflection

''' <summary>
''' Each test builds its own Form1 and drives it the way a user would: menu clicks, keys through the
''' protected OnKeyPress, toolbar clicks through OnButtonClick, and WithModal for dialogs and
''' message boxes.
''' </summary>
Public Class WordTypeInTests

    ''' <summary>
    ''' Selects protected instance methods such as OnKeyPress and OnButtonClick, which raise a
    ''' control's event directly, so the form's handlers run at once on this thread.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Chooses the file in the open dialog the way a user does: its name typed, then the open button.
    ' The dialog starts in the file's own folder, which holds no pictures to make thumbnails of.
    Private Sub OpenFile(ByVal form As WordTypeIn.Form1, ByVal path As String)
        form.OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(path)
        ' The open menu item shows the dialog modally, so its click goes through WithModal, which
        ' hands the dialog to ChooseFile.
        WithModal(AddressOf form.mOpen.PerformClick, handler:=Sub(f) ChooseFile(form.OpenFileDialog1, path))
    End Sub

    Private Sub Press(ByVal form As WordTypeIn.Form1, ByVal key As Char)
        ' Panel1 takes the typing; Enter is sent the same way as letters, as ChrW(Keys.Enter),
        ' character 13.
        GetType(Control).GetMethod("OnKeyPress", Flags).Invoke(form.Panel1, {New KeyPressEventArgs(key)})
    End Sub

    ' A click on the toolbar takes the keyboard focus under Mono.
    Private Sub ClickToolBar(ByVal form As WordTypeIn.Form1, ByVal button As ToolBarButton)
        form.ToolBar1.Focus()
        GetType(ToolBar).GetMethod("OnButtonClick", Flags).Invoke(form.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub

    Private Function SourceText(ByVal form As WordTypeIn.Form1) As String
        ' The text to copy is held in the odd-numbered labels, Label1 to Label13; joined, they
        ' form the whole test text, which is seven lines of 66 characters, 462 in all.
        Return form.Label1.Text & form.Label3.Text & form.Label5.Text & form.Label7.Text & form.Label9.Text & form.Label11.Text & form.Label13.Text
    End Function

    ''' <summary>
    ''' Returns as soon as lbPerformance changes, which the tests take to mean a timer tick, or
    ''' after three seconds; DoEvents lets Timer1 tick on this thread meanwhile.
    ''' </summary>
    Private Sub WaitForTick(ByVal form As WordTypeIn.Form1)
        Dim before = form.lbPerformance.Text
        Dim deadline = Now.AddSeconds(3)
        Do While form.lbPerformance.Text = before AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub RandomTextFillsSevenLinesWithASpaceEveryEighthPlace()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mRandom.PerformClick()
            Dim text = SourceText(form)
            Assert.Equal(462, text.Length)
            For i = 1 To 462
                ' Position i (1-based) is a space exactly when i is a multiple of 8, so 8, 16, …,
                ' 456 are the 57 spaces and the other 405 places are not spaces.
                Assert.Equal(i Mod 8 = 0, text(i - 1) = " "c)
            Next
            Assert.Equal("按回车键开始计时", form.lbStart.Text)
            Assert.True(form.lbStart.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AShortFileIsRepeatedToFillTheLinesAndAnEmptyFileChangesNothing()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim shortFile = Path.Combine(folder, "short.txt")
        Dim emptyFile = Path.Combine(folder, "empty.txt")
        File.WriteAllText(emptyFile, "")
        Dim line = "The quick brown fox jumps over the lazy dog, then naps in the sun by the old red barn at noon today."
        File.WriteAllText(shortFile, line & vbCrLf)
        Using form As New WordTypeIn.Form1
            form.Show()
            OpenFile(form, shortFile)
            ' The 100-character line is joined without its line break and repeated: four copies
            ' give only 400 characters, so five give 500, cut to 462; Label1 gets the first 66.
            Assert.Equal(String.Concat(Enumerable.Repeat(line, 5)).Substring(0, 462), SourceText(form))
            Assert.Equal(line.Substring(0, 66), form.Label1.Text)
            Assert.True(form.lbStart.Visible)
            ' Enter starts the clock and T is typed, so the empty file below is opened in the
            ' middle of a test.
            Press(form, ChrW(Keys.Enter))
            Press(form, "T"c)
            ' With an empty file the labels come out empty and the prompt stays hidden, while the
            ' running Timer1 and the T in Label2 stay as they were.
            OpenFile(form, emptyFile)
            Assert.Equal("", SourceText(form))
            Assert.False(form.lbStart.Visible)
            Assert.True(form.Timer1.Enabled)
            Assert.Equal("T", form.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingCountsRightAndWrongKeysInThePerformanceLabel()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mRandom.PerformClick()
            ' Before Enter, a key neither starts Timer1 nor shows in Label2.
            Press(form, "x"c)
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("", form.Label2.Text)
            Press(form, ChrW(Keys.Enter))
            Assert.False(form.lbStart.Visible)
            Assert.True(form.ToolBarButton3.Enabled)
            Dim first = form.Label1.Text(0)
            Press(form, first)
            ' This key is chosen to differ from the second source character: # unless that
            ' character is #, in which case $.
            Press(form, If(form.Label1.Text(1) = "#"c, "$"c, "#"c))
            ' After the start, Enter counts as a typed key and shows in Label2 as a space;
            ' position 3 is never a space, so it is wrong, giving one right key out of three.
            Press(form, ChrW(Keys.Enter))
            Assert.Equal(first & "# ", form.Label2.Text.Replace("$", "#"))
            WaitForTick(form)
            ' The performance label changes only on a tick, hence the wait; 1/3 is shown as 33%.
            Assert.EndsWith("正确率：1/3=33%", form.lbPerformance.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThePauseButtonStopsTheClockOnItsFirstPressAndRestartsItAndTypedKeysCountAfterIt()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mRandom.PerformClick()
            Press(form, ChrW(Keys.Enter))
            ' The first press stops Timer1 and relabels the button 计时(&S); the second restarts the
            ' timer, relabels it 暂停(&P) and gives the focus back to Panel1, which ClickToolBar had
            ' moved to the toolbar.
            ClickToolBar(form, form.ToolBarButton3)
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("计时(&S)", form.ToolBarButton3.Text)
            ClickToolBar(form, form.ToolBarButton3)
            Assert.True(form.Timer1.Enabled)
            Assert.Equal("暂停(&P)", form.ToolBarButton3.Text)
            Assert.True(form.Panel1.Focused)
            Press(form, "#"c)
            Assert.Equal("#", form.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheKeyAfter461CharactersEndsTheTestWithTheBestRatingOnly()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mRandom.PerformClick()
            Press(form, ChrW(Keys.Enter))
            WaitForTick(form)
            For Each c In SourceText(form).Substring(0, 461)
                Press(form, c)
            Next
            ' The 462nd key, here a wrong 'a', ends the test: a single message box with the top
            ' rating, then the 测试结束 prompt and a stopped Timer1.
            Dim ratings = WithModal(Sub() Press(form, "a"c))
            Assert.Equal({"哇，真棒，您的打字速度和正确率都非常优秀哦。"}, ratings)
            Assert.Equal("测试结束", form.lbStart.Text)
            Assert.True(form.lbStart.Visible)
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SlowAndWrongTypingIsRatedAsFailing()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mRandom.PerformClick()
            Press(form, ChrW(Keys.Enter))
            For i = 1 To 461
                Press(form, "#"c)
            Next
            ' Instead of waiting, the form's iSecond field is set to 100 through reflection; with
            ' 461 wrong keys, the ending key then brings only the lowest rating.
            GetType(WordTypeIn.Form1).GetField("iSecond", Flags).SetValue(form, 100)
            Assert.Equal({"还要继续努力才行哦，加油吧。"}, WithModal(Sub() Press(form, "a"c)))
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheHelpMenuAndItsButtonClosesIt()
        Using form As New WordTypeIn.Form1
            form.Show()
            form.mAbout.PerformClick()
            ' The about box is already listed when the click returns, so it opens without
            ' blocking, and Single checks that there is exactly one.
            Dim about = Application.OpenForms.OfType(Of WordTypeIn.Form2)().Single()
            Assert.Equal("关于打字练习", about.Text)
            about.btnOK.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of WordTypeIn.Form2)())
        End Using
    End Sub

End Class

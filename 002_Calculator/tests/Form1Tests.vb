' Through Form1 against the running service: 014_WebService/host/service.sh start
Public Class Form1Tests

    Private Shared Function OpenForm() As Calculator.Form1
        Dim form As New Calculator.Form1
        form.Show()
        ' DoEvents lets Load and the first painting finish before the test reads or sets controls.
        Application.DoEvents()
        Return form
    End Function

    ' Enters the expression box as a user does (which enables 计算), then clicks 计算 and reads the newest answer.
    Private Shared Function Calculate(form As Calculator.Form1, expression As String) As String
        form.txtEntry.Focus()
        Application.DoEvents()
        form.txtEntry.Text = expression
        form.BtCalculate.PerformClick()
        ' Each new answer goes on the first line, and the earlier ones move down a line.
        Return form.txtAnswer.Lines(0)
    End Function

    <Fact>
    Public Sub Form1OpensWithItsThreeTabsAndTheSyntaxTabShows()
        Using form = OpenForm()
            Assert.Equal({"计算器", "统计功能", "函数说明"}, form.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
            ' fraTrig is checked only after the third tab is selected and pending events have run.
            form.TabControl1.SelectedTab = form.TabPage3
            Application.DoEvents()
            Assert.True(form.fraTrig.Visible)
            Assert.Equal("平方根", form._lblSyntaxDescrip_33.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalculatePutsTheAnswerOnTopAndResetClears()
        Using form = OpenForm()
            ' The number of decimal places is set through the up-down's text; with 2, the answer
            ' to 2+3*4 reads 14.00.
            form.DecimalUpDown.Text = "2"
            Assert.Equal("计算结果为：14.00", Calculate(form, "2+3*4"))
            ' An expression that cannot be evaluated gives the error text in place of a number,
            ' and the 14.00 answer moves to the second line.
            Assert.Equal("计算结果为：计算错误", Calculate(form, "3!!"))
            Assert.Equal("计算结果为：14.00", form.txtAnswer.Lines(1))
            form.BtReset.PerformClick()
            Assert.Equal("", form.txtEntry.Text)
            Assert.Equal("", form.txtAnswer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheAnswerFollowsTheAngleModeBaseLogBaseAndDecimalPlaces()
        Using form = OpenForm()
            form.DecimalUpDown.Text = "3"
            ' In degree mode sin 30 is 0.5 and isin 0.5 is 30. In radians isin 0.5 is about
            ' 0.5236, shown as 0.523, and sin(pi/2) is 1.
            Assert.Equal("计算结果为：0.500", Calculate(form, "sin 30"))
            Assert.Equal("计算结果为：30.000", Calculate(form, "isin 0.5"))
            form.RbtRadian.Checked = True
            Assert.Equal("计算结果为：0.523", Calculate(form, "isin 0.5"))
            Assert.Equal("计算结果为：1.000", Calculate(form, "sin(pi/2)"))
            form.txtLogBase.Text = "2"
            ' With the log base box set to 2, log 8 is 3.
            Assert.Equal("计算结果为：3.000", Calculate(form, "log 8"))
            form.RbtHex.Checked = True
            ' The base buttons change only how the answer is written, with a suffix naming the
            ' base: 255 is FF, 6 is 110 and 8 is 10.
            Assert.Equal("计算结果为：FF (hex)", Calculate(form, "255"))
            form.RbtBin.Checked = True
            Assert.Equal("计算结果为：110 (bin)", Calculate(form, "6"))
            form.RbtOct.Checked = True
            Assert.Equal("计算结果为：10 (oct)", Calculate(form, "8"))
            form.RbtDec.Checked = True
            ' Decimal output is restored, so the places setting applies again: 5/2 with one place
            ' is 2.5.
            form.DecimalUpDown.Text = "1"
            Assert.Equal("计算结果为：2.5", Calculate(form, "5/2"))
        End Using
    End Sub

    <Fact>
    Public Sub AnalysisFillsTheTwelveBoxesAndClearEmptiesTheList()
        Using form = OpenForm()
            form.TabControl1.SelectedTab = form.TabPage2
            form.TextList.Text = "1,2,2,3"
            form.BtAnalysis.PerformClick()
            ' For 1,2,2,3: mean 2, mode 2, sum 8, sum of squares 1+4+4+9 = 18, count 4, variance
            ' (1+0+0+1)/4 = 0.5, max 3, min 1, median 2, deviations -1, 0, 0, 1.
            Assert.Equal({"2", "2", "8", "18", "4", "0.5", "3", "1", "2", "-1, 0, 0, 1"}, {form.TextMean.Text, form.TextMod.Text, form.TextSum.Text, form.TextSum2.Text, form.TextSample.Text, form.TextVar.Text, form.TextMax.Text, form.TextMin.Text, form.TextMed.Text, form.TextDiv.Text})
            Assert.StartsWith("0.7071", form.TextStVar.Text)
            ' The standard deviation is √0.5 ≈ 0.7071, and the standard error is that divided by
            ' √4, ≈ 0.3535.
            Assert.StartsWith("0.3535", form.TextStErr.Text)
            form.BtClear.PerformClick()
            Assert.Equal("", form.TextList.Text)
        End Using
    End Sub

End Class

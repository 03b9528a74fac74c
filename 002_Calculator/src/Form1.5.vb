Imports System.Math


Partial Public Class Form1
  Inherits System.Windows.Forms.Form

#Region " Decimation specification "
#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region " Control "

  '点击计算时，向服务器发送请求
  Private Sub BtCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtCalculate.Click
    Dim Func As New LocalHost.Service1
    Dim answer As String
    ' Here angmod goes to the AngMod parameter and radmod to RadMod, so swapping them flips the
    ' angle mode. The call blocks the form until the service replies, and a service or network
    ' failure throws here before anything is shown.
    answer = Func.CalculateEntry(txtEntry.Text, angmod, radmod, txtLogBase.Text, DemcialUpDown.Text, Basemod)
    ' The newest result goes on top, with earlier results kept below it.
    txtAnswer.Text = "计算结果为：" & answer & vbCrLf & txtAnswer.Text

  End Sub

#Region " Radio/ComboBox Select "

  ''' <summary>
  ''' CheckedChanged fires on both check and uncheck. Only the checked button writes, so the last
  ''' button checked decides the base.
  ''' </summary>
  Private Sub RbtBin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtBin.CheckedChanged
    If RbtBin.Checked = True Then
      Basemod = "Bin"
    End If
  End Sub

  Private Sub RbtDec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtDec.CheckedChanged
    If RbtDec.Checked = True Then
      Basemod = ""
    End If
  End Sub

  Private Sub RbtHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtHex.CheckedChanged
    If RbtHex.Checked = True Then
      Basemod = "Hex"
    End If
  End Sub

  Private Sub RbtOct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtOct.CheckedChanged
    If RbtOct.Checked = True Then
      Basemod = "Oct"
    End If
  End Sub

  ''' <summary>
  ''' Both flags are set together so they never agree.
  ''' </summary>
  Private Sub RbtDegree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtDegree.CheckedChanged
    If RbtDegree.Checked = True Then
      radmod = True
      angmod = False
    End If
  End Sub

  Private Sub RbtRadian_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtRadian.CheckedChanged
    If RbtRadian.Checked = True Then
      radmod = False
      angmod = True
    End If
  End Sub

#End Region

  Private Sub BtClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtClear.Click
    TextList.Text = Nothing
  End Sub

  Private Sub BtAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAnalysis.Click
    Dim Analysis As New LocalHost.Service1
    Dim answer As New LocalHost.StatisticsResult

    ' One request returns every statistic. Each box then shows the service's string exactly as
    ' sent.
    answer = Analysis.Statistics(TextList.Text)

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
    BtCalculate.Enabled = True
    BtReset.Enabled = True
  End Sub

  Private Sub BtReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtReset.Click
    ' Reset clears only the expression and the results. Log base, decimal places and the angle
    ' and base modes keep their values.
    txtEntry.Text = ""
    txtAnswer.Text = ""
  End Sub

#End Region

End Class

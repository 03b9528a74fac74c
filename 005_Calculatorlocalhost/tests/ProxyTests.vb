Imports Calculator.localhost

' Against the running service: 014_WebService/host/service.sh start
Public Class ProxyTests

    ''' <summary>
    ''' Lists the twelve fields in the order the expected array uses.
    ''' </summary>
    Private Shared Function AllTwelve(r As StatisticsResult) As String()
        Return {r.Xmean, r.Xmod, r.SumX, r.SumX2, r.Sample, r.Var, r.StVar, r.Max, r.Min, r.Mid, r.StErr, r.Div}
    End Function

    <Fact>
    Public Sub CalculateEntryReturnsTheServiceAnswerWithItsModes()
        Assert.Equal("0.500", New Service1().CalculateEntry("sin 30", True, True, "10", "3", ""))
    End Sub

    <Fact>
    Public Sub StatisticsReturnsAllTwelveStatistics()
        ' For 1,2,3 each value occurs once, so the mode is N/A. The variance is 2/3, the standard
        ' deviation √(2/3) ≈ 0.8165, and the standard error 0.8165/√3 ≈ 0.4714.
        Assert.Equal({"2", "N/A", "6", "14", "3", "0.666666666666667", "0.816496580927726", "3", "1", "2", "0.471404520791032", "-1, 0, 1"}, AllTwelve(New Service1().Statistics("1,2,3")))
    End Sub

    <Fact>
    Public Sub BeginAndEndPairsReturnTheSameAnswers()
        Dim service As New Service1
        ' One call at a time: the service keeps its parser state in shared module fields.
        Assert.Equal("14.00", service.EndCalculateEntry(service.BeginCalculateEntry("2+3*4", True, True, "10", "2", "", Nothing, Nothing)))
        ' With no callback, each End call waits for its own Begin to finish, so the two requests
        ' still run one after the other.
        Assert.Equal("2", service.EndStatistics(service.BeginStatistics("1,2,2,3", Nothing, Nothing)).Xmod)
    End Sub

End Class

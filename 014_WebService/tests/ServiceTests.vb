Imports System.Net

Public Class ServiceTests

    ''' <summary>
    ''' Each call builds a new Service1; the defaults are two decimal places, no base, degree mode
    ''' and base-10 logs.
    ''' </summary>
    Private Shared Function Calculate(expression As String, Optional places As String = "2", Optional base As String = "", Optional degrees As Boolean = True, Optional logBase As String = "10") As String
        ' The client sends RadMod (arguments in degrees) and AngMod (inverse answers in degrees) together.
        Return New WebService.Service1().CalculateEntry(expression, degrees, degrees, logBase, places, base)
    End Function

    ''' <summary>
    ''' 2^3^2 = 2^9 = 512, so powers group from the right; -2^2 = -4, so the power binds before the
    ''' sign; 3!^2 = 6^2 = 36, so the factorial binds first.
    ''' </summary>
    <Theory>
    <InlineData("2+3*4", "14.00")>
    <InlineData("2^3^2", "512.00")>
    <InlineData("-2^2", "-4.00")>
    <InlineData("2(3+1)", "8.00")>
    <InlineData("(2+3", "5.00")>
    <InlineData("5!", "120.00")>
    <InlineData("3!+2", "8.00")>
    <InlineData("3!^2", "36.00")>
    <InlineData("pi", "3.14")>
    <InlineData("sr 16 + abs -2", "6.00")>
    Public Sub CalculateEntryFollowsThePrecedenceOfOperatorsAndFactors(expression As String, expected As String)
        Assert.Equal(expected, Calculate(expression))
    End Sub

    ''' <summary>
    ''' Each text is matched exactly, the overflow text with its trailing space.
    ''' </summary>
    <Theory>
    <InlineData("3!!", "计算错误")>
    <InlineData("40000!", "错误:溢出 ")>
    <InlineData("2*=3", "错误: 关键字倒置")>
    <InlineData("2+", "计算错误")>
    Public Sub CalculateEntryAnswersTheErrorTextOfABadExpression(expression As String, expected As String)
        Assert.Equal(expected, Calculate(expression))
    End Sub

    ''' <summary>
    ''' In radians isin 0.5 is 0.5236, shown as 0.52; log 8 in base 2 is 3.
    ''' </summary>
    <Fact>
    Public Sub FunctionsFollowTheAngleModeAndTheLogBase()
        Assert.Equal("0.50", Calculate("sin 30"))
        Assert.Equal("30.00", Calculate("isin 0.5"))
        Assert.Equal("1.00", Calculate("sin(pi/2)", degrees:=False))
        Assert.Equal("0.52", Calculate("isin 0.5", degrees:=False))
        Assert.Equal("3.00", Calculate("log 8", logBase:="2"))
        Assert.Equal("1.00", Calculate("ln e"))
    End Sub

    ''' <summary>
    ''' isec 2 is 60 because cos 60 = 0.5, and icsc 2 is 30 because sin 30 = 0.5.
    ''' </summary>
    <Fact>
    Public Sub InverseCotangentSecantAndCosecantGiveTheirAngles()
        Assert.Equal("45.00", Calculate("icot 1"))
        Assert.Equal("60.00", Calculate("isec 2"))
        Assert.Equal("30.00", Calculate("icsc 2"))
    End Sub

    ''' <summary>
    ''' Each call uses a new Service1, so the last answer outlives an instance; the failing 3!!
    ''' leaves 42 in place, and ans+1 gives 43.
    ''' </summary>
    <Fact>
    Public Sub AnsIsTheLastAnswerThatSucceeded()
        Calculate("6*7")
        Calculate("3!!")
        Assert.Equal("43.00", Calculate("ans+1"))
    End Sub

    ''' <summary>
    ''' Conversions round first, so 5.6 becomes 6, which is 110 in binary; in binary, 40000 and -6
    ''' come back as plain decimal. Without a base, places are cut, not rounded (2/3 gives 0.666,
    ''' 3.7 gives 3); 2^70 comes back in exponent form, and F gives only the places needed.
    ''' </summary>
    <Theory>
    <InlineData("255", "2", "Hex", "FF (hex)")>
    <InlineData("8", "2", "Oct", "10 (oct)")>
    <InlineData("6", "2", "Bin", "110 (bin)")>
    <InlineData("5.6", "2", "Bin", "110 (bin)")>
    <InlineData("40000", "2", "Bin", "40000")>
    <InlineData("-6", "2", "Bin", "-6")>
    <InlineData("3000000000", "2", "Hex", "错误:溢出 ")>
    <InlineData("3000000000", "2", "Oct", "错误:溢出 ")>
    <InlineData("2^70", "2", "", "1.18059162071741E+21")>
    <InlineData("2/3", "3", "", "0.666")>
    <InlineData("5", "3", "", "5.000")>
    <InlineData("2.5", "3", "", "2.500")>
    <InlineData("3.7", "0", "", "3")>
    <InlineData("5", "0", "", "5")>
    <InlineData("1/4", "F", "", "0.25")>
    Public Sub AnswersAreGivenInTheBaseAndDecimalPlacesAsked(expression As String, places As String, base As String, expected As String)
        Assert.Equal(expected, Calculate(expression, places, base))
    End Sub

    <Fact>
    Public Sub StatisticsAnswersTheTwelveStatisticsOfAList()
        ' Squared deviations 1+0+0+1 = 2 over 4 values give variance 0.5, so the divisor is the
        ' count; StErr is StVar over the root of 4. The roots are compared to 12 places, not as
        ' text.
        Dim r = New WebService.Service1().Statistics("1,2,2,3")
        Assert.Equal({"2", "2", "8", "18", "4", "0.5", "3", "1", "2", "-1, 0, 0, 1"}, {r.Xmean, r.Xmod, r.SumX, r.SumX2, r.Sample, r.Var, r.Max, r.Min, r.Mid, r.Div})
        Assert.Equal(Math.Sqrt(0.5), CDbl(r.StVar), 12)
        Assert.Equal(Math.Sqrt(0.5) / 2, CDbl(r.StErr), 12)
    End Sub

    <Fact>
    Public Sub StatisticsFindsModesAndMediansAndRejectsANonNumber()
        Dim service As New WebService.Service1
        ' Tied modes are all listed, and with no repeated value the mode is N/A; 1,3,5,7 averages
        ' its middle pair 3 and 5 to 4.
        Assert.Equal("2, 3", service.Statistics("1,2,2,3,3").Xmod)
        Assert.Equal("N/A", service.Statistics("3,1,2").Xmod)
        Assert.Equal("2", service.Statistics("3,1,2").Mid)
        Assert.Equal("4", service.Statistics("7,1,5,3").Mid)
        Assert.Equal("5", service.Statistics("5").Mid)
        Assert.Null(service.Statistics("1,x,3").Xmean)
    End Sub

    <Fact>
    Public Sub CallsAtTheSameTimeEachGetTheirOwnAnswer()
        ' Even slots expect 300.00 and odd slots 10, so an answer that crosses between
        ' simultaneous calls lands where the other value is expected.
        Dim sum = String.Join("+", Enumerable.Repeat("1", 300))
        Dim answers(399) As String
        Threading.Tasks.Parallel.For(0, 400, Sub(i) answers(i) = If(i Mod 2 = 0, Calculate(sum), New WebService.Service1().Statistics("1,2,3,4").SumX))
        Assert.Equal(Enumerable.Range(0, 400).Select(Function(i) If(i Mod 2 = 0, "300.00", "10")), answers)
    End Sub

    ' Through the host started by 014_WebService/host/service.sh start.
    Private Shared Function Soap(method As String, body As String) As String
        Using client As New WebClient With {.Encoding = Text.Encoding.UTF8}
            client.Headers("Content-Type") = "text/xml; charset=utf-8"
            client.Headers("SOAPAction") = """http://tempuri.org/WebService/Service1/" & method & """"
            Return client.UploadString("http://localhost/WebService/Service1.asmx", "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><" & method & " xmlns=""http://tempuri.org/WebService/Service1"">" & body & "</" & method & "></soap:Body></soap:Envelope>")
        End Using
    End Function

    <Fact>
    Public Sub TheRunningHostServesTheWsdlAndBothMethods()
        Using client As New WebClient
            Assert.Contains("CalculateEntry", client.DownloadString("http://localhost/WebService/Service1.asmx?WSDL"))
        End Using
        Assert.Contains("<CalculateEntryResult>FF (hex)</CalculateEntryResult>", Soap("CalculateEntry", "<InputExpression>255</InputExpression><AngMod>false</AngMod><RadMod>true</RadMod><InputLogBase>10</InputLogBase><TxtDecimal>2</TxtDecimal><BaseMod>Hex</BaseMod>"))
        Assert.Contains("<Xmean>2</Xmean><Xmod>2</Xmod><SumX>8</SumX>", Soap("Statistics", "<InputString>1,2,2,3</InputString>"))
    End Sub

End Class

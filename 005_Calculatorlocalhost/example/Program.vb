' Calls the calculator web service of 014_WebService through the proxy library and prints its answers.
' Start the service first: 014_WebService/host/service.sh start
Module Program

    Sub Main()
        ' Each call goes to the running service. The fifth argument is the number of decimal
        ' places, and the last selects the output base: empty for decimal, "Hex" for hexadecimal.
        Dim service As New Calculator.localhost.Service1
        ' 3!! shows what the service returns for an expression it cannot evaluate.
        For Each expression As String In {"2+3*4", "2^10", "(1+2)*3!", "3!!"}
            Console.WriteLine(expression & " = " & service.CalculateEntry(expression, True, True, "10", "2", ""))
        Next
        Console.WriteLine("sin 30 (degrees) = " & service.CalculateEntry("sin 30", True, True, "10", "2", ""))
        Console.WriteLine("255 in hex = " & service.CalculateEntry("255", True, True, "10", "2", "Hex"))
        ' Statistics takes the numbers as one comma-separated string and returns all twelve
        ' results in one object.
        Dim stats As Calculator.localhost.StatisticsResult = service.Statistics("1,2,3")
        Console.WriteLine("1,2,3: mean " & stats.Xmean & ", mode " & stats.Xmod & ", sum " & stats.SumX & ", sum of squares " & stats.SumX2 & _
            ", count " & stats.Sample & ", variance " & stats.Var & ", standard deviation " & stats.StVar & ", max " & stats.Max & _
            ", min " & stats.Min & ", median " & stats.Mid & ", standard error " & stats.StErr & ", deviations " & stats.Div)
    End Sub

End Module

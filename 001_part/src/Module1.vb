Module Module1
    Public Function Testtxt(ByVal txt As String) As Boolean
        If Trim(txt) = "" Then Return False
        Return True
    End Function
End Module

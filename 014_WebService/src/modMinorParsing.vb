' Applies what may follow a value already in Value: a factorial, a power, or an implicit
' multiplication by the next factor. Binary operators, ), = and end of input are left current for
' the callers.
Option Strict Off
Option Explicit On
Module modMinorParsing
    Public Function PostToken()
        On Error GoTo TError
        ' These tokens end the factor, so Value is returned unchanged.
        If OutputString = "+" Or OutputString = "-" Or OutputString = "*" Or OutputString = "/" Or OutputString = "EOS" Or OutputString = ")" Or OutputString = "=" Or OutputString = "," Then
            PostToken = Value
        ElseIf OutputString = "!" Then
            Dim X As Double
            Dim Counter As Short
            ' Factorial needs a whole number of at least zero: 4 gives 4*3*2*1 = 24, and 0 leaves
            ' X at 1 because the loop does not run.
            If Value <> CInt(Value) Or Value < 0 Then
                TrapErrors(0)
                Exit Function
            Else
                X = 1
                For Counter = CShort(Value) To 1 Step -1
                    X = X * Counter
                Next Counter
                ExtractToken()
                If OutputString = "+" Or OutputString = "-" Or OutputString = "*" Or OutputString = "/" Or OutputString = "EOS" Or OutputString = ")" Or OutputString = "=" Then
                    PostToken = X
                Else
                    ' After n!, a second ! is an error, ^ raises the factorial, and any other
                    ' token multiplies it, so 3!2 gives 12.
                    Select Case OutputString
                        Case "!"
                            TrapErrors(0)
                            Exit Function
                        Case "^"
                            ExtractToken()
                            PostToken = X ^ GetF()
                        Case Else
                            PostToken = X * GetF()
                    End Select
                End If
            End If
        Else
            Select Case OutputString
                Case "^"
                    ExtractToken()
                    PostToken = Value ^ GetF()
                Case "("
                    ' A value followed directly by a factor multiplies it, so 2(3) gives 6.
                    PostToken = Value * GetF()
                Case Else
                    PostToken = Value * GetF()
            End Select
        End If
        Exit Function
TError: TrapErrors(Err.Number)

    End Function
End Module

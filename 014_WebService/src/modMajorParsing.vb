' Evaluates an arithmetic expression by recursive descent over a token stream: GetE adds and
' subtracts terms, GetT multiplies and divides factors, and GetF reads one factor such as a
' number, a unary minus, a parenthesised subexpression or a named function. All three share the
' module-level Value and read the current token from OutputString, which ExtractToken advances, so
' the first token must already be loaded before GetE is called. A failure calls TrapErrors, which
' sets InError and replaces the token with TError so the enclosing loops stop.
Option Strict Off
Option Explicit On
Module modMajorParsing
    Public Function GetE()
        ' A runtime error jumps to TError, which records it through TrapErrors and leaves the
        ' function result unset.
        On Error GoTo TError
        Value = GetT()
        ' With SetVariable True only the first term is evaluated, and a following + or - is left
        ' as the current token for the caller.
        If SetVariable = True Then
            GetE = Value
        Else
            ' Operators fold left, so 1-2-3 gives (1-2)-3 = -4.
            Do While OutputString = "+" Or OutputString = "-"
                Select Case OutputString
                    Case "+"
                        ExtractToken()
                        ' The left Value is read before GetT overwrites the shared Value, because
                        ' Visual Basic evaluates operands left to right.
                        Value = Value + GetT()
                    Case "-"
                        ExtractToken()
                        Value = Value - GetT()
                End Select
            Loop
            GetE = Value
        End If
        Exit Function
TError: TrapErrors(Err.Number)

    End Function

    ''' <summary>
    ''' Same shape as GetE one level down, so 2+3*4 gives 14: GetE's call to GetT consumes 3*4 = 12
    ''' before the + is applied.
    ''' </summary>
    Public Function GetT()
        On Error GoTo TError
        Value = GetF()
        If SetVariable = True Then
            GetT = Value
        Else
            Do While OutputString = "*" Or OutputString = "/"
                Select Case OutputString
                    Case "*"
                        ExtractToken()
                        Value = Value * GetF()
                    Case "/"
                        ExtractToken()
                        Value = Value / GetF()
                End Select
            Loop
            GetT = Value
        End If
        Exit Function
TError: TrapErrors(Err.Number)

    End Function

    ''' <summary>
    ''' Chooses a case by the current token. Numbers, rnd, ans and closed parentheses hand their
    ''' value to PostToken so a suffix such as !, ^ or an implicit multiplication is applied. A
    ''' function name applies to one following factor only, so sin 30+1 means sin(30)+1.
    ''' </summary>
    Public Function GetF()
        On Error GoTo TError
        Dim LogBaseValue As Double
        Select Case OutputString
            Case "Number"
                ' OutputValue holds the number of the token just read; it is copied before
                ' ExtractToken replaces it.
                Value = OutputValue
                ExtractToken()
                GetF = PostToken()
            Case "-"
                ExtractToken()
                ' Unary minus negates a whole factor including its power: for -2^2 the inner GetF
                ' reads 2, PostToken applies ^2, and the result is -4.
                GetF = -GetF()
            Case "rnd"
                ' Randomize reseeds from the system timer, then Rnd returns a value from 0 up to
                ' but not including 1.
                Randomize()
                Value = Rnd()
                ExtractToken()
                GetF = PostToken()
            Case "("
                ExtractToken()
                Value = GetE()
                ' A missing ) is accepted at the end of input, so (2+3 gives 5; any other token in
                ' its place is an error.
                If OutputString <> ")" And OutputString <> "EOS" Then
                    TrapErrors(0)
                    Exit Function
                ElseIf OutputString = "EOS" Then
                    GetF = Value
                    Exit Function
                Else
                    ExtractToken()
                    GetF = PostToken()
                End If
            Case "ans"
                Value = PrevAnswer
                ExtractToken()
                GetF = PostToken()
            Case "abs"
                ExtractToken()
                Value = GetF()
                ' A failed argument has already set InError, so the function is abandoned before
                ' Abs is applied.
                If InError Then Exit Function
                GetF = System.Math.Abs(Value)
            Case "sr"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                GetF = System.Math.Sqrt(Value)
            Case "log"
                ' Val takes the leading number in logbase, and the result uses change of base:
                ' with logbase 10 and argument 100, ln 100 / ln 10 = 4.605 / 2.303 = 2.
                LogBaseValue = Val(logbase)
                ExtractToken()
                GetF = System.Math.Log(GetF()) / System.Math.Log(LogBaseValue)
            Case "ln"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                GetF = System.Math.Log(Value)
            Case "cos"
                ExtractToken()
                Value = GetF()
                ' The argument becomes radians only when RadiusMode is True, so cos 180 becomes
                ' cos(3.1416) = -1; otherwise it is used as radians unchanged.
                ConvertToRadians()
                If InError Then Exit Function
                GetF = System.Math.Cos(Value)
            Case "cot"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = 1 / System.Math.Tan(Value)
            Case "csc"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = 1 / System.Math.Sin(Value)
            ' Hyperbolic functions are built from Exp, here 2/(e^x - e^-x), and they also pass the
            ' argument through ConvertToRadians.
            Case "hcsc"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = 2 / (System.Math.Exp(Value) - System.Math.Exp(-Value))
            Case "hcos"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = (System.Math.Exp(Value) + System.Math.Exp(-Value)) / 2
            Case "hcot"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = (System.Math.Exp(Value) + System.Math.Exp(-Value)) / (System.Math.Exp(Value) - System.Math.Exp(-Value))
            Case "hsec"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = 2 / (System.Math.Exp(Value) + System.Math.Exp(-Value))
            Case "hsin"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = (System.Math.Exp(Value) - System.Math.Exp(-Value)) / 2
            Case "htan"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = (System.Math.Exp(Value) - System.Math.Exp(-Value)) / (System.Math.Exp(Value) + System.Math.Exp(-Value))
            Case "ihcos"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                ' Inverse results pass through ConvertToDegrees, which scales by 180/Pi only when
                ' AngleMode is True; this one computes ln(x + sqrt(x*x - 1)), so x = 1 gives 0.
                Value = System.Math.Log(Value + System.Math.Sqrt(Value * Value - 1))
                ConvertToDegrees()
                GetF = Value
            Case "ihcsc"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                ' Sign keeps the result's sign matched to x; x = 1 gives ln((1.414 + 1) / 1) =
                ' 0.881.
                Value = System.Math.Log((System.Math.Sign(Value) * System.Math.Sqrt(Value * Value + 1) + 1) / Value)
                ConvertToDegrees()
                GetF = Value
            Case "ihcot"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = System.Math.Log((Value + 1) / (Value - 1)) / 2
                ConvertToDegrees()
                GetF = Value
            Case "ihsin"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = System.Math.Log(Value + System.Math.Sqrt(Value * Value + 1))
                ConvertToDegrees()
                GetF = Value
            Case "ihsec"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = System.Math.Log((System.Math.Sqrt(-Value * Value + 1) + 1) / Value)
                ConvertToDegrees()
                GetF = Value
            Case "ihtan"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                ' For x = 0.5 this gives ln(1.5 / 0.5) / 2 = ln 3 / 2 = 0.549.
                Value = System.Math.Log((1 + Value) / (1 - Value)) / 2
                ConvertToDegrees()
                GetF = Value
            Case "icsc"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = System.Math.Atan(System.Math.Sign(Value) / System.Math.Sqrt(Value * Value - 1))
                ConvertToDegrees()
                GetF = Value
            Case "icos"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                ' 2*Atan(1) equals Pi/2, so this is Pi/2 minus the arcsine of x built from Atan; x
                ' = 0 gives 1.5708, or 90 once AngleMode converts it.
                Value = System.Math.Atan(-Value / System.Math.Sqrt(-Value * Value + 1)) + 2 * System.Math.Atan(1)
                ConvertToDegrees()
                GetF = Value
            Case "icot"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = 2 * System.Math.Atan(1) - System.Math.Atan(Value)
                ConvertToDegrees()
                GetF = Value
            Case "isec"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = 2 * System.Math.Atan(1) - System.Math.Atan(System.Math.Sign(Value) / System.Math.Sqrt(Value * Value - 1))
                ConvertToDegrees()
                GetF = Value
            Case "isin"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                ' Arcsine through Atan: x = 0.5 gives Atan(0.5 / 0.866) = 0.5236, which is 30 when
                ' AngleMode is True.
                Value = System.Math.Atan(Value / System.Math.Sqrt(-Value * Value + 1))
                ConvertToDegrees()
                GetF = Value
            Case "itan"
                ExtractToken()
                Value = GetF()
                If InError Then Exit Function
                Value = System.Math.Atan(Value)
                ConvertToDegrees()
                GetF = Value
            Case "sec"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = 1 / System.Math.Cos(Value)
            Case "sin"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = System.Math.Sin(Value)
            Case "tan"
                ExtractToken()
                Value = GetF()
                ConvertToRadians()
                If InError Then Exit Function
                GetF = System.Math.Tan(Value)
            Case "="
                ' An = where a factor is expected is always an error; CurrentEntryIndex 2 selects
                ' the general message and any other value the -10 message.
                If CurrentEntryIndex = 2 Then
                    TrapErrors(0)
                    Exit Function
                Else
                    TrapErrors(-10)
                    Exit Function
                End If
            Case Else
                ' The end of the input or a token that cannot start a factor, as in 2+ or (2*).
                TrapErrors(0)
                Exit Function
        End Select
        Exit Function
TError: TrapErrors(Err.Number)

    End Function
End Module

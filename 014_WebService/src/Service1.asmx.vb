Imports System.Web.Services

<System.Web.Services.WebService(Namespace:="http://tempuri.org/WebService/Service1")> _
Public Class Service1
    Inherits System.Web.Services.WebService

#Region " Web Services Designer Generated Code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Web Services Designer.
        InitializeComponent()

        'Add your own initialization code after the InitializeComponent() call

    End Sub

    'Required by the Web Services Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Services Designer
    'It can be modified using the Web Services Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This procedure is required by the Web Services Designer
        'Do not modify it using the code editor.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ' The parser and the statistics keep their state in module fields that every request shares,
    ' so one request at a time may use them.
    Private Shared ReadOnly ParserLock As New Object

    ''' <summary>
    ''' Reads and resets module-level parser state, so every assignment below must run before
    ''' ExtractToken and GetE use it.
    ''' </summary>
    <WebMethod()> _
    Public Function CalculateEntry(ByVal InputExpression As String, ByVal AngMod As Boolean, ByVal RadMod As Boolean, ByVal InputLogBase As String, ByVal TxtDecimal As String, ByVal BaseMod As String) As String
        Dim valueofDigitsrequired As Short, decimalpointlocn As Integer, DecDigits As Integer
        Dim result As String, conveyoutputmsg As String, j As Short

        SyncLock ParserLock
            ' set global variables to current values
            AngleMode = AngMod
            RadiusMode = RadMod
            logbase = Val(InputLogBase)
            CurrentEntryIndex = 1
            InError = False
            InputText = InputExpression
            PrevEntry = InputExpression
            SetVariable = False
            ' Loads the first token so GetE starts with it in OutputString.
            ExtractToken()
            result = GetE()

            ' A token other than "EOS" after GetE returns means the input was not fully used, and
            ' TrapErrors is called with code 0.
            If InError = False And OutputString <> "EOS" Then
                TrapErrors(0)
            End If

            If InError = True Then
                result = ErrorMessage
            Else
                ' PrevAnswer is set only when evaluation succeeded.
                PrevAnswer = CDbl(result)
                conveyoutputmsg = ""
                If BaseMod = "Bin" Then
                    ' Values below 0 or above 32767 skip conversion and are returned as plain decimal
                    ' with no " (bin)" suffix.
                    If CDbl(result) >= 0 And CDbl(result) <= 32767 Then
                        Dim binstring As String, point As Integer, conveyedpoint As String
                        binstring = ""
                        point = InStr(1, result, ".")
                        If point <> 0 Then
                            ' Rounds using only the first fractional digit, so "5.6" becomes 6 and
                            ' "5.4" becomes 5.
                            If CShort(Mid(result, point + 1, 1)) < 5 Then
                                result = CDbl(Left(result, point - 1))
                            Else
                                result = CDbl(Left(result, point - 1)) + 1
                            End If
                        End If
                        ' Halving builds the bits from lowest to highest, and a fractional quotient
                        ' means the bit is 1. For 6: 3 gives "0", 1.5 gives "1" and truncates to 1,
                        ' 0.5 gives "1" and truncates to 0, so the result is "110".
                        Do
                            result = CDbl(result) / 2
                            point = InStr(1, result, ".")
                            If point = 0 Then
                                conveyedpoint = "0"
                            Else
                                result = CDbl(Left(result, point - 1))
                                conveyedpoint = "1"
                            End If
                            binstring = conveyedpoint & binstring
                        Loop While CDbl(result) >= 1
                        ' The bit string is returned as a decimal-looking number, so 6 comes back as
                        ' 110.
                        result = CDbl(binstring)
                        conveyoutputmsg = " (bin)"
                    Else
                        'let it fall through because of error
                    End If
                ElseIf BaseMod = "Hex" Then
                    ' CInt rounds fractions to the nearest even integer, so 2.5 becomes 2 before
                    ' conversion. A value outside the Integer range gives the overflow message.
                    Try
                        result = Hex(CInt(result))
                        conveyoutputmsg = " (hex)"
                    Catch ex As OverflowException
                        TrapErrors(6)
                        result = ErrorMessage
                    End Try
                ElseIf BaseMod = "Oct" Then
                    Try
                        result = Oct(CInt(result))
                        conveyoutputmsg = " (oct)"
                    Catch ex As OverflowException
                        TrapErrors(6)
                        result = ErrorMessage
                    End Try
                Else
                    ' "F", or a number in exponent form such as 1E+21, leaves the decimal text as it
                    ' is. Otherwise TxtDecimal is the number of places, and extra digits are cut
                    ' off, not rounded.
                    If TxtDecimal <> "F" And InStr(1, result, "E") = 0 Then
                        valueofDigitsrequired = CShort(Val(TxtDecimal))
                        decimalpointlocn = InStr(1, result, ".")
                        ' Whole numbers are padded, so "5" with 3 places gives "5.000".
                        If decimalpointlocn = 0 Then
                            If valueofDigitsrequired <> 0 Then
                                result = result & "."
                                For j = 1 To valueofDigitsrequired
                                    result = result & "0"
                                Next
                            End If
                        Else
                            DecDigits = Len(result) - decimalpointlocn
                            If DecDigits > valueofDigitsrequired Then
                                ' With 0 places the point is dropped too, so "3.7" gives "3".
                                If valueofDigitsrequired = 0 Then decimalpointlocn = decimalpointlocn - 1
                                result = Mid(result, 1, decimalpointlocn + valueofDigitsrequired)
                            Else
                                ' Short fractions are padded, so "2.5" with 3 places gives "2.500".
                                For j = 1 To (valueofDigitsrequired - DecDigits)
                                    result = result & "0"
                                Next
                            End If
                        End If
                    End If
                End If
                result = result & conveyoutputmsg
            End If
            Return result
        End SyncLock
    End Function

    ''' <summary>
    ''' Expects numbers separated by commas and stores them in the module-level MainArray that the
    ''' statistics functions read. On a non-number token or another separator the structure is
    ''' returned with its fields unset.
    ''' </summary>
    <WebMethod()> _
    Public Function Statistics(ByVal InputString As String) As StatisticsResult
        Dim results As StatisticsResult

        SyncLock ParserLock
            ' Clears values from any earlier call, and the first number fills slot 0.
            ReDim MainArray(0)
            CurrentEntryIndex = 1
            InputText = InputString
            ExtractToken()
            If OutputString = "Number" Then
                MainArray(0) = OutputValue
            Else
                TrapErrors(Err.Number)
                Exit Function
            End If
            While CurrentEntryIndex < Len(InputText)
                If Not Mid(InputText, CurrentEntryIndex, 1) = "," Then
                    TrapErrors(Err.Number)
                    Exit Function
                End If
                CurrentEntryIndex = CurrentEntryIndex + 1
                ExtractToken()
                If OutputString = "Number" Then
                    ReDim Preserve MainArray(UBound(MainArray) + 1)
                    MainArray(UBound(MainArray)) = OutputValue
                Else
                    TrapErrors(Err.Number)
                    Exit Function
                End If
            End While
            ' Each statistic is recomputed from MainArray on every call.
            results.Max = CStr(maxX)
            results.Xmean = CStr(Mean)
            results.Xmod = CStr(Mode)
            results.SumX = CStr(SumX)
            results.SumX2 = CStr(SumX2)
            results.Min = CStr(minX)
            results.Var = CStr(Variance)
            results.StVar = CStr(SD)
            results.Mid = CStr(Median)
            results.StErr = CStr(SE)
            results.Sample = CStr(SS)
            results.Div = CStr(Deviations)
            Return results
        End SyncLock
    End Function

    ''' <summary>
    ''' Sample is the count, Var the variance, StVar the standard deviation, Mid the median, StErr
    ''' the standard error, and Div the comma-separated deviations.
    ''' </summary>
    Structure StatisticsResult
        Public Xmean As String
        Public Xmod As String
        Public SumX As String
        Public SumX2 As String
        Public Sample As String
        Public Var As String
        Public StVar As String
        Public Max As String
        Public Min As String
        Public Mid As String
        Public StErr As String
        Public Div As String
    End Structure


End Class

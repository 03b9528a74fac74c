' Records calculation errors in shared state and converts Value between degrees and radians, each
' conversion gated by its own mode flag.
Option Strict Off
Option Explicit On 
Module modConvertandErrors
    Public Sub TrapErrors(ByRef ErrNumber As Integer)
        If ErrNumber = -10 Then
            ErrorMessage = "错误: 关键字倒置"
        ElseIf ErrNumber = 6 Then
            ErrorMessage = "错误:溢出 "
        ElseIf ErrNumber = 11 Then
            ErrorMessage = "错误:0作除数"
        Else
            ErrorMessage = "计算错误"
        End If
        ' InError lets callers stop early; the TError token matches no operator, so parsing loops
        ' end.
        InError = True
        OutputString = "TError"
    End Sub

    Public Sub ConvertToDegrees()
        If AngleMode = True Then
            Value = Value * (180 / Pi)
        End If
    End Sub

    Public Sub ConvertToRadians()
        If RadiusMode = True Then
            Value = Value * (Pi / 180)
        End If
    End Sub

End Module

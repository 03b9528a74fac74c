' Module-level state shared by the parser: the current token and its number, the running Value,
' error flags and mode switches.
Option Strict Off
Option Explicit On
Module modDeclarations
    Public Const Pi As Double = 3.14159265358979
    Public logbase As String
    Public CurrentChar, OutputString, ValueString, InputText, PrevEntry, ErrorMessage As String
    Public PrevAnswer, Value, OutputValue As Double
    Public AngleMode, InError, SetVariable, RadiusMode As Boolean
    Public CurrentEntryIndex, DecIndex As Short
    Public MainArray() As Double
End Module

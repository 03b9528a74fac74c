' The VB parts' tests share this file: it answers the modal windows that an action opens, as a user does.
Public Module ModalWindows

    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ' Runs the action and, tick after tick, takes the topmost modal window it opens: a message box is answered
    ' with reply and its text (Mono's msgbox_text) kept; another window goes to the handler until it closes,
    ' or without a handler is answered with reply. Returns the message boxes' texts.
    Public Function WithModal(ByVal action As Action, Optional ByVal reply As DialogResult = DialogResult.OK,
                              Optional ByVal handler As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
                                   If f Is Nothing Then Return
                                   Dim field = f.GetType().GetField("msgbox_text", Flags)
                                   If field Is Nothing AndAlso handler IsNot Nothing Then
                                       handler(f)
                                   ElseIf answered.Add(f) Then
                                       If field IsNot Nothing Then texts.Add(field.GetValue(f))
                                       f.DialogResult = reply
                                   End If
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return texts
    End Function

    ' Types the path into the open or save dialog and presses its button; the click is posted, so that a
    ' message box it opens is met by the next tick.
    Public Sub ChooseFile(ByVal dialog As FileDialog, ByVal path As String)
        GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(dialog).Text = path
        Dim button As Button = GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(dialog)
        button.BeginInvoke(New Action(AddressOf button.PerformClick))
    End Sub

End Module

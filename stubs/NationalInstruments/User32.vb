' Stand-in for the Windows user32 call HideCaret, which does not exist under Mono. Mono draws the
' caret of a text box itself, shows it again after the focus events and after each change of text,
' so the stand-in hides it through Mono's own caret call after each of those.
Public Module User32

    Private ReadOnly _hidden As New HashSet(Of IntPtr)

    Public Function HideCaret(ByVal hWnd As IntPtr) As Boolean
        Dim box As System.Windows.Forms.Control = System.Windows.Forms.Control.FromHandle(hWnd)
        If box Is Nothing OrElse CaretCall() Is Nothing Then Return False
        If _hidden.Add(hWnd) Then
            AddHandler box.TextChanged, Sub() If box.Focused Then HideLater(box)
        End If
        HideLater(box)
        Return True
    End Function

    Private Sub HideLater(ByVal box As System.Windows.Forms.Control)
        box.BeginInvoke(New Action(Sub() CaretCall().Invoke(Nothing, New Object() {box.Handle, False})))
    End Sub

    Private Function CaretCall() As Reflection.MethodInfo
        Dim platform As Type = GetType(System.Windows.Forms.Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        Return If(platform Is Nothing, Nothing, platform.GetMethod("CaretVisible", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic))
    End Function

End Module

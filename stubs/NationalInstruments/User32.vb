' Plain stand-in for the Windows user32 call HideCaret, which does not exist under Mono. There is no
' Windows caret to hide, so it does nothing and reports success.
Public Module User32

    Public Function HideCaret(ByVal hWnd As IntPtr) As Boolean
        Return True
    End Function

End Module

''' <summary>
''' The alarm list: a RichTextBox that takes one coloured entry a line and keeps the newest in view.
''' </summary>
Public Class clsLTR90RichTextBox
    Inherits RichTextBox

    ''' <summary>Starts a new line at the end of the text.</summary>
    Public Sub MoveToNextLine()
        Me.SelectionStart = Me.TextLength
        Me.SelectionLength = 0
        Me.SelectedText = vbLf
    End Sub

    ''' <summary>Appends MyText at the end in MyColor.</summary>
    Public Sub SetText(ByVal MyText As String, ByVal MyColor As Color)
        Me.SelectionStart = Me.TextLength
        Me.SelectionLength = 0
        Me.SelectionColor = MyColor
        Me.SelectedText = MyText
        Me.SelectionColor = Me.ForeColor
    End Sub

    ''' <summary>Puts the caret at the end and scrolls to it; the second scroll settles the view.</summary>
    Public Sub ScrollToCaret2X()
        Me.SelectionStart = Me.TextLength
        Me.ScrollToCaret()
        Me.ScrollToCaret()
    End Sub

End Class

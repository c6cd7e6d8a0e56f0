' Checks what the user entered on the form for a set of two-letter probe commands, then builds the
' command text to be sent to the probe. ValidateProbeParameter picks the form control tied to the
' command code and tests its text against that command's rules. It shows a message box for each
' rule that fails and returns False if any failed. BuildCommandString joins the lowercase code,
' for most commands the text of tbDP, and the value from the same control that validation reads.
' BuildCommandString does no checks of its own, so its output follows the format rules only when
' the same command was validated first against the current control contents.
Imports NationalInstruments.Visa
Imports Microsoft.VisualBasic.FileIO
Imports System.Math

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyParam is untyped, so any value can be passed. It is matched in lowercase, but messages
    ''' show it as passed. A code that matches no Case falls through with the result still True.
    ''' </summary>
    Public Function ValidateProbeParameter(ByVal MyParam) As Boolean

        'Function facilitates User input data validation
        'MsgBoxes tell User what specific data validation scheme fails

        Dim i As Integer = 1

        ' The result starts True, and each failed check only sets it False without leaving. One
        ' call can therefore show several message boxes before returning.
        ValidateProbeParameter = True
        Try

            ' Lowercasing lets "TS" and "ts" reach the same branch.
            Select Case LCase(MyParam)

                Case "ts"
                    ' Only an empty combo box text is rejected; text typed into the box is not
                    ' compared with the list items.
                    If cbTS.Text = "" Then
                        MsgBox(MyParam & " parameter value not selected!" & vbNewLine & "Please select a valid value from list", MsgBoxStyle.OkOnly, "No value selected!")
                        ValidateProbeParameter = False
                    End If


                Case "xt"
                    If cbXT.Text = "" Then
                        MsgBox(MyParam & " parameter value not selected!" & vbNewLine & "Please select a valid value from list", MsgBoxStyle.OkOnly, "No value selected!")
                        ValidateProbeParameter = False
                    End If

                Case "br"
                    If cbBR.Text = "" Then
                        MsgBox(MyParam & " parameter value not selected!" & vbNewLine & "Please select a valid value from list", MsgBoxStyle.OkOnly, "No value selected!")
                        ValidateProbeParameter = False
                    End If

                ' This list of codes matches the one in BuildCommandString, where these values are
                ' sent after tbDP.
                Case "r0", "al", "de", "a4", "c4", "rs", "rz", "cs", "cz", "tc"
                    'the above CT commands require 13 characters
                    If Len(tbCalParams.Text) < 13 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "exactly 13 characters", MsgBoxStyle.OkOnly, "Exact length required")
                        ValidateProbeParameter = False

                    ElseIf Len(tbCalParams.Text) = 13 Then
                        ' With exactly 13 characters, the expected layout is sign, digit, point,
                        ' six digits, E, sign, two digits, e.g. "+1.234567E-03". Every position is
                        ' tested on its own, so each bad character gets its own message. The last
                        ' bad position checked stays selected in the text box.
                        If Not "+-".Contains(Mid(tbCalParams.Text, 1, 1)) Then
                            MsgBox("Character position 1 not '+' or '-', please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 1")
                            tbCalParams.Focus()
                            tbCalParams.Select(1 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 2, 1)) Then
                            MsgBox("Character position 2 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 2")
                            tbCalParams.Focus()
                            tbCalParams.Select(2 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        ' Mid always returns one character here because the length is known to be
                        ' 13, so Contains never gets an empty string.
                        If Not ".".Contains(Mid(tbCalParams.Text, 3, 1)) Then
                            MsgBox("Character position 3 not a '.', please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 3")
                            tbCalParams.Focus()
                            tbCalParams.Select(3 - i, 1)
                            ValidateProbeParameter = False
                        End If

                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 4, 1)) Then
                            MsgBox("Character position 4 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 4")
                            tbCalParams.Focus()
                            tbCalParams.Select(4 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 5, 1)) Then
                            MsgBox("Character position 5 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 5")
                            tbCalParams.Focus()
                            tbCalParams.Select(5 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 6, 1)) Then
                            MsgBox("Character position 6 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 6")
                            tbCalParams.Focus()
                            tbCalParams.Select(6 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 7, 1)) Then
                            MsgBox("Character position 7 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 7")
                            tbCalParams.Focus()
                            tbCalParams.Select(7 - i, 1)
                            ValidateProbeParameter = False
                        End If

                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 8, 1)) Then
                            MsgBox("Character position 8 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 8")
                            tbCalParams.Focus()
                            tbCalParams.Select(8 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 9, 1)) Then
                            MsgBox("Character position 9 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 9")
                            tbCalParams.Focus()
                            tbCalParams.Select(9 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        ' Only an uppercase E passes; "+1.234567e-03" fails at position 10.
                        If Not "E".Contains(Mid(tbCalParams.Text, 10, 1)) Then
                            MsgBox("Character position 10 not an 'E', please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 10")
                            tbCalParams.Focus()
                            tbCalParams.Select(10 - i, 1)
                            ValidateProbeParameter = False
                        End If

                        ' The exponent sign follows the same rule as the leading sign at position
                        ' 1.
                        If Not "+-".Contains(Mid(tbCalParams.Text, 11, 1)) Then
                            MsgBox("Character position 11 not '+' or '-', please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 11")
                            tbCalParams.Focus()
                            tbCalParams.Select(11 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 12, 1)) Then
                            MsgBox("Character position 12 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 12")
                            tbCalParams.Focus()
                            tbCalParams.Select(12 - i, 1)
                            ValidateProbeParameter = False
                        End If
                        ' Position 13 is the last one, so a string that passes every check above
                        ' matches the full layout.
                        If Not "1234567890".Contains(Mid(tbCalParams.Text, 13, 1)) Then
                            MsgBox("Character position 13 not a digit 0 to 9, please fix!", MsgBoxStyle.OkOnly, "Invalid character detected position 13")
                            tbCalParams.Focus()
                            tbCalParams.Select(13 - i, 1)
                            ValidateProbeParameter = False
                        End If
                    End If

                Case "fb"
                    ' The too-short and too-long checks can't both fire, and the range check below
                    ' runs only when the length is exactly 4.
                    If Len(tbSFB.Text) < 4 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "4 digits minimum", MsgBoxStyle.OkOnly, "Minimum length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbSFB.Text) > 4 Then
                        MsgBox(MyParam & " cannot be longer" & vbNewLine & "than 4 digits", MsgBoxStyle.OkOnly, "Maximum length exceeded")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbSFB.Text) = 4 Then

                        ' CInt throws on text that is not a number, e.g. "12ab". The Catch below
                        ' reports the error and returns False.
                        Dim FilterBand As Integer = CInt(tbSFB.Text)
                        ' Four characters can't exceed 9999 as digits, so in practice only the
                        ' lower bound rejects anything, e.g. "-123" gives -123 and fails.
                        If FilterBand < 0 Or FilterBand > 9999 Then
                            MsgBox(MyParam & " value must be" & vbNewLine & "between 0000 and 9999", MsgBoxStyle.OkOnly, "Value out of range")
                            ValidateProbeParameter = False
                        End If

                    End If

                Case "fa"

                    ' fa, ra and ad all read tbFARAAD with the same length rules and differ only
                    ' in the allowed range.
                    If Len(tbFARAAD.Text) < 2 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "2 digits minimum", MsgBoxStyle.OkOnly, "Minimum length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) > 2 Then
                        MsgBox(MyParam & " cannot be longer" & vbNewLine & "than 2 digits", MsgBoxStyle.OkOnly, "Maximum length exceeded")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) = 2 Then

                        Dim FilterAmount As Integer = CInt(tbFARAAD.Text)
                        ' For fa, "07" passes, while "00" and "14" fail.
                        If FilterAmount < 1 Or FilterAmount > 13 Then
                            MsgBox(MyParam & " value must be" & vbNewLine & "between 01 and 13", MsgBoxStyle.OkOnly, "Value out of range")
                            ValidateProbeParameter = False
                        End If
                    End If

                Case "ra"

                    If Len(tbFARAAD.Text) < 2 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "2 digits minimum", MsgBoxStyle.OkOnly, "Minimum length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) > 2 Then
                        MsgBox(MyParam & " cannot be longer" & vbNewLine & "than 2 digits", MsgBoxStyle.OkOnly, "Maximum length exceeded")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) = 2 Then

                        Dim CyclesBeforeCalibration As Integer = CInt(tbFARAAD.Text)
                        ' For ra, any two-digit value except "00" passes, since two digits can't
                        ' exceed 99.
                        If CyclesBeforeCalibration < 1 Or CyclesBeforeCalibration > 99 Then
                            MsgBox(MyParam & " value must be" & vbNewLine & "between 01 and 99", MsgBoxStyle.OkOnly, "Value out of range")
                            ValidateProbeParameter = False
                        End If
                    End If

                Case "ad"

                    If Len(tbFARAAD.Text) < 2 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "2 digits minimum", MsgBoxStyle.OkOnly, "Minimum length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) > 2 Then
                        MsgBox(MyParam & " cannot be longer" & vbNewLine & "than 2 digits", MsgBoxStyle.OkOnly, "Maximum length exceeded")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbFARAAD.Text) = 2 Then

                        Dim NewAddress As Integer = CInt(tbFARAAD.Text)
                        ' ad uses the same 01 to 99 range as ra.
                        If NewAddress < 1 Or NewAddress > 99 Then
                            MsgBox(MyParam & " value must be" & vbNewLine & "between 01 and 99", MsgBoxStyle.OkOnly, "Value out of range")
                            ValidateProbeParameter = False
                        End If
                    End If

                ' For these three codes only the length is limited, to 1 through 13 characters.
                ' Any characters are accepted.
                Case "cl", "lb", "ul"
                    ' here either the 'cl' or 'lb' command used with a variable length paramter
                    ' exact length not fixed 
                    If Len(tbCLLBUL.Text) < 1 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "1 character minimum", MsgBoxStyle.OkOnly, "Minimum length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbCLLBUL.Text) > 13 Then
                        MsgBox(MyParam & " cannot be longer" & vbNewLine & "than 13 characters", MsgBoxStyle.OkOnly, "Maximum length exceeded")
                        ValidateProbeParameter = False
                    End If

                Case "ky"

                    ' Together with the next check, this requires exactly 4 characters, and both
                    ' show the same message. The content itself is not checked.
                    If Len(tbPasswordKY.Text) < 4 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "4 characters exactly", MsgBoxStyle.OkOnly, "Exact length required")
                        ValidateProbeParameter = False
                    End If

                    If Len(tbPasswordKY.Text) > 4 Then
                        MsgBox(MyParam & " value must contain" & vbNewLine & "4 characters exactly", MsgBoxStyle.OkOnly, "Exact length required")
                        ValidateProbeParameter = False
                    End If


            End Select
            ' This is reached only when no exception occurred, and returns the accumulated pass or
            ' fail.
            Return ValidateProbeParameter
        Catch ex As Exception
            ' Any exception raised during validation, such as a failed CInt, is shown with its
            ' type name as the caption, and the parameter is treated as invalid.
            MessageBox.Show("The following error occurred in..." & vbNewLine &
                            "frmMainDisplay.vb, Procedure: ValidateProbeParameter" & vbNewLine &
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The command text is built from the current control contents, with the code first. An unknown
    ''' code leaves sCMD empty, so "" is returned.
    ''' </summary>
    Public Function BuildCommandString(ByVal cmd As String) As String
        'Function processes User inputs from the form fields
        'Transforms them into the required string suitable
        'to be passed to the probe through the serial port.
        Dim sCMD As String = ""
        ' The code is lowercased once and used both to pick the branch and as the prefix, so the
        ' output is always lowercase whatever the caller passed.
        Dim lcCMD As String = LCase(cmd)

        Try

            Select Case lcCMD

                ' ra puts tbDP before its value while fa and ad do not. With tbDP holding "7" and
                ' tbFARAAD holding "05", ra gives "ra705" but fa gives "fa05".
                Case "ra"
                    sCMD = lcCMD & tbDP.Text & tbFARAAD.Text
                Case "fa", "ad"
                    sCMD = lcCMD & tbFARAAD.Text
                Case "fb"
                    ' fb, ts and br also leave out tbDP and append their control's text directly.
                    sCMD = lcCMD & tbSFB.Text
                Case "ts"
                    sCMD = lcCMD & cbTS.Text
                Case "r0", "al", "de", "a4", "c4", "rs", "rz", "cs", "cz", "tc"
                    ' With tbDP holding "7", "r0" and "+1.234567E-03" give "r07+1.234567E-03".
                    sCMD = lcCMD & tbDP.Text & tbCalParams.Text

                Case "br"
                    sCMD = lcCMD & cbBR.Text

                Case "lb", "cl", "ul"
                    sCMD = lcCMD & tbDP.Text & tbCLLBUL.Text

                Case "xt"
                    Dim s() As String
                    ' Split always returns at least one element, even for empty text, so s(0)
                    ' always exists. Only the trimmed text before the first '|' is sent, e.g. "3 |
                    ' label" sends "3". Text with no '|' is sent whole, after trimming.
                    s = cbXT.Text.Split(New Char() {"|"c})
                    sCMD = lcCMD & tbDP.Text & Trim(s(0))

                Case "ky"
                    ' The ky value is appended exactly as typed, after tbDP.
                    sCMD = lcCMD & tbDP.Text & tbPasswordKY.Text

            End Select
            ' If no Case matched, the empty starting value is returned.
            Return sCMD
        Catch ex As Exception
            ' On an exception the error is shown and an empty string is returned, the same result
            ' as an unknown code.
            MessageBox.Show("The following error occurred in..." & vbNewLine &
                            "frmMainDisplay.vb, Procedure: BuildCommandString" & vbNewLine &
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return ""
        End Try
    End Function

End Class

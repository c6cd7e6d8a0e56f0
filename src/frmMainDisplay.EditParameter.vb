' Reads a probe's identity and parameters into the form and lets the user pick one parameter to
' edit and write back. AutoDetectIRTDProbeAndReadDisplayParameters stores the probe address and
' baud rate in globals, checks the firmware level, then reads and displays the parameter values.
' Clicking a parameter textbox copies its text into tbCurParamVal and its name into Me.Tag.
' SetParameterToCurrentValue and butWriteValue_Click then take the last two characters of Me.Tag
' as the parameter code, so a textbox must be clicked before a value can be written.
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables the controls while reading. The Finally block turns the two buttons and tcCmds back
    ''' on whichever way the method exits, including both early Exit Sub paths.
    ''' </summary>
    Public Sub AutoDetectIRTDProbeAndReadDisplayParameters(ByVal ProbeAddr As String)
        Try
            Dim SelectedIRTD As String

            EnabDisabFormMenuItems(False)
            butExitToLiveData.Enabled = False
            butRefreshParameters.Enabled = False
            tcCmds.Enabled = False

            ' Cleared at the start of every read so the shared flag starts from False.
            gStopReadingParameters = False

            SelectedIRTD = ""

            pbReading.Value = 0
            ResetParameterTextBoxValues()
            ResetAllStatusLeds()

            SetStepStatusLed(ledBusyReading, True, 1)

            ' These globals are what the firmware check and the parameter read below are given, so
            ' they must be set first.
            gAsFoundAddress = ProbeAddr
            gAsFoundBaudRate = gFoundBaudRate

            ' The result comes back in gProbeAtVer4orHigher, which the next two checks test as a
            ' string: cNA means the firmware level could not be determined.
            Call Read_CheckFirmwareRevision4OrHigher(gAsFoundAddress, gProbeAtVer4orHigher, gAsFoundBaudRate)

            If gProbeAtVer4orHigher = cNA Then
                MsgBox("Unable to read and/or determine" & vbCrLf & _
                "current probe identity 'ID' (firmware) parameter." & vbCrLf & _
                "Please check probe connection and/or probe" & vbCrLf & _
                "and then retry reading probe again to set it.")

                SetStepStatusLed(ledBusyReading, False, 0)
                Exit Sub
            End If

            ' Only the exact string "False" disables XT, CL and UL and shows cNA in them; any
            ' other value leaves the three fields unchanged.
            If gProbeAtVer4orHigher = "False" Then
                With tbXT
                    .Enabled = False
                    .Text = cNA
                End With
                With tbCL
                    .Enabled = False
                    .Text = cNA
                End With
                With tbUL
                    .Enabled = False
                    .Text = cNA
                End With
            End If

            ' On a failed read the busy LED is cleared and the success text in tslStatus is not
            ' set.
            If Not ReadAndDisplayCurrentProbeParameters(gProbeAtVer4orHigher, gAsFoundAddress, False, "", gAsFoundBaudRate) Then
                SetStepStatusLed(ledBusyReading, False, 0)
                Exit Sub
            End If

            SetStepStatusLed(ledBusyReading, False, 0)
            tslStatus.Text = "All IRTD parameter values read and updated successfully!"
Finished:
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: AutoDetectIRTDProbeAndReadDisplayParameters" & vbCrLf & _
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        Finally
            butExitToLiveData.Enabled = True
            butRefreshParameters.Enabled = True
            tcCmds.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Handles a click on any parameter textbox named in Handles and opens the edit tab for it.
    ''' </summary>
    Private Sub EditParameter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLB.Click, tbBR.Click, tbCL.Click, _
    tbKY.Click, tbUL.Click, tbXT.Click, tbCS.Click, tbFA.Click, tbRA.Click, tbFB.Click, tbR0.Click, tbAL.Click, _
            tbRZ.Click, tbA4.Click, tbTS.Click, tbTC.Click, tbCZ.Click, tbRS.Click, tbC4.Click, tbDE.Click, tbAD.Click
        Dim WhichParam As String

        Try
            ' An empty textbox can't be edited, except tbKY, which may be opened with no value
            ' shown.
            If Len(DirectCast(sender, TextBox).Text) < 1 And DirectCast(sender, TextBox).Name <> "tbKY" Then
                MsgBox("No value exists to modify", MsgBoxStyle.OkOnly, "No value present")
                Exit Sub
            End If
            ' A white background marks a field that can't be edited here, so the click is ignored
            ' without a message.
            If DirectCast(sender, TextBox).BackColor = Color.White Then
                Exit Sub
            Else
                tbCurParamVal.Text = DirectCast(sender, TextBox).Text
                ' Me.Tag keeps the clicked textbox's name, for example "tbFB", and later code
                ' reads its last two characters, "FB", as the parameter code.
                Me.Tag = DirectCast(sender, TextBox).Name
            End If

            Call SelectMyTabPage(tcMain, "tpEditParameters", tbTabHide)
            Call ResetGroupBoxes()

            WhichParam = Strings.Right(Me.Tag, 2)

            ' Edit controls are reset first, then the group box for this code is enabled, the
            ' description filled in and the current value loaded.
            Call InitializeAllEditControls()
            Call EnableParameterGroupBox(UCase(WhichParam))
            tbParamName.Text = GetCommandDesc(UCase(WhichParam))
            Call SetParameterToCurrentValue(UCase(WhichParam))

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: EditParameter" & vbCrLf & _
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Loads tbCurParamVal, which holds text such as "FB=7", into the edit control for MyParam. Mid
    ''' from position 4 drops the two-letter code and "=". If the text is shorter than three
    ''' characters, Len - 3 is negative and Mid throws, which the Catch reports.
    ''' </summary>
    Public Sub SetParameterToCurrentValue(ByVal MyParam As String)
        Dim CurParamStringValue As String = ""
        Dim CurParamNumberText As String = ""
        Dim LeadingZeros As String = ""
        Dim CurParamNumeric As Integer

        Dim LowerCaseMyParam As String
        Dim LongParamName As String

        Try
            LowerCaseMyParam = Strings.Right(Me.Tag, 2)
            LongParamName = GetCommandDesc(UCase(LowerCaseMyParam))

            Select Case MyParam
                '***********************************************************************************************************************
                Case "R0", "AL", "DE", "A4", "C4", "RS", "RZ", "CS", "CZ", "TC"
                    ' Only a 16-character value containing both "E" and "=" is copied. Otherwise
                    ' tbCalParams is left as it was, not cleared.
                    If Len(tbCurParamVal.Text) = 16 And InStr(tbCurParamVal.Text, "E") > 0 And InStr(tbCurParamVal.Text, "=") > 0 Then
                        tbCalParams.Text = Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3)
                    End If

                    '***********************************************************************************************************************
                Case "TS", "XT", "BR"

                Case "FB"
                    ' FB is padded to four digits: "FB=7" gives "0007" and "FB=123" or "FB=0123"
                    ' gives "0123". An empty value makes CInt throw, and the Catch below reports it.
                    CurParamStringValue = CInt(Trim(Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3))).ToString
                    ' A number longer than four digits matches no Case, so LeadingZeros stays ""
                    ' and the digits pass through unpadded.
                    Select Case Len(CurParamStringValue)
                        Case 4
                            LeadingZeros = ""
                        Case 3
                            LeadingZeros = "0"
                        Case 2
                            LeadingZeros = "00"
                        Case 1
                            LeadingZeros = "000"
                        Case 0
                            LeadingZeros = ""
                    End Select
                    CurParamStringValue = LeadingZeros & CurParamStringValue
                    tbSFB.Text = CurParamStringValue

                    '***********************************************************************************************************************
                Case "FA", "RA"
                    ' The trimmed text is converted implicitly to Integer, so non-numeric text
                    ' throws and the Catch reports it. Example: "FA=07" gives 7, then "7", Len - 1
                    ' = 0, so "07". A three-digit number clears tbFARAAD.
                    CurParamNumeric = Trim(Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3))
                    CurParamNumberText = CurParamNumeric.ToString
                    If Len(CurParamNumberText) = 1 Or Len(CurParamNumberText) = 2 Then
                        Select Case Len(CurParamNumberText) - 1
                            Case 1
                                LeadingZeros = ""
                            Case 0
                                LeadingZeros = "0"
                        End Select
                        CurParamNumberText = LeadingZeros & CurParamNumberText
                        tbFARAAD.Text = CurParamNumberText

                    Else
                        tbFARAAD.Text = ""
                    End If

                    '***********************************************************************************************************************
                Case "AD"
                    ' AD is kept as text, not converted, so only exactly two characters are
                    ' accepted: "AD=12" gives "12", while "AD=5" clears tbFARAAD.
                    CurParamNumberText = Trim(Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3))
                    If Len(CurParamNumberText) = 2 Then
                        tbFARAAD.Text = CurParamNumberText
                    Else
                        tbFARAAD.Text = ""
                    End If

                    '***********************************************************************************************************************
                Case "CL"
                    ' The value is copied only when the whole text is 16 characters and carries
                    ' the "CL=" prefix; otherwise the box is cleared. LB and UL below follow the
                    ' same rule with their own prefixes.
                    If Len(tbCurParamVal.Text) = 16 And InStr(tbCurParamVal.Text, "CL=") > 0 Then
                        tbCLLBUL.Text = Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3)
                    Else
                        tbCLLBUL.Text = ""
                    End If

                    '***********************************************************************************************************************
                Case "LB"
                    If Len(tbCurParamVal.Text) = 16 And InStr(tbCurParamVal.Text, "LB=") > 0 Then
                        tbCLLBUL.Text = Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3)
                    Else
                        tbCLLBUL.Text = ""
                    End If

                    '***********************************************************************************************************************
                Case "UL"
                    If Len(tbCurParamVal.Text) = 16 And InStr(tbCurParamVal.Text, "UL=") > 0 Then
                        tbCLLBUL.Text = Mid(tbCurParamVal.Text, 4, Len(tbCurParamVal.Text) - 3)
                    Else
                        tbCLLBUL.Text = ""
                    End If

                Case "KY"
                    ' KY is loaded from tbDP rather than from tbCurParamVal.
                    tbPasswordKY.Text = tbDP.Text

            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: SetParameterToCurrentValue" & vbCrLf & _
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited value for the parameter named by Me.Tag. It validates first, builds the
    ''' command string and then writes it, with tbBusyUpdatingTemps shown during the write. The
    ''' Finally block hides that indicator again, even on the validation exit or an error.
    ''' </summary>
    Private Sub butWriteValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butWriteValue.Click
        Try
            Dim MyParamAndValue As String
            Dim MyParam As String

            MyParam = Strings.Right(Me.Tag, 2)

            If Not ValidateProbeParameter(MyParam) Then
                Exit Sub
            End If

            MyParamAndValue = BuildCommandString(MyParam)

            tbBusyUpdatingTemps.Visible = True

            Call WriteNewProbeParameter(MyParam, MyParamAndValue)

            Exit Sub

Finished:
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: butWriteValue_Click" & vbCrLf & _
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        Finally
            tbBusyUpdatingTemps.Visible = False
        End Try
    End Sub

End Class

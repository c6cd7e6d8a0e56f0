' Handles the alarm limit controls for three channels on the main display: STD, UUT and Delta.
' Each channel has an enable switch, a pair of high and low limit text boxes, two indicator
' labels, an alarm LED and three gPrev Hi/Lo/Ok flags. Keystrokes into the limit boxes are
' filtered first. When a switch is about to change, its limits are validated and a failure vetoes
' the change. After a change, the switch caption and the read-only state of the limit boxes are
' updated, and the combined ON/OFF labels are recomputed from all three switches.
' ResetAllAlarmConditions clears every flag, highlight and LED without touching the switches.
Option Strict Off
Option Explicit On

Imports NationalInstruments
Imports Ivi.Visa


Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns every channel to a no-alarm display state. It leaves the switches and the read-only
    ''' state of the limit boxes alone, so enabled alarms stay enabled and only their indications
    ''' and remembered Hi/Lo/Ok state are cleared.
    ''' </summary>
    Public Sub ResetAllAlarmConditions()
        Try
            ' All three previous-state flags for a channel are cleared together, so none of them
            ' carries a stale value past the reset.
            gPrevSTDHiAlarm = False
            gPrevSTDLoAlarm = False
            gPrevSTDOkAlarm = False

            ' White is the neutral back color; the same color is restored in EnabDisAlarmObjs
            ' whenever a switch toggles.
            tbSTDHILIM.BackColor = System.Drawing.Color.White
            tbSTDLOLIM.BackColor = System.Drawing.Color.White
            lbSTDH1.Visible = False
            lbSTDL1.Visible = False

            gPrevUUTHiAlarm = False
            gPrevUUTLoAlarm = False
            gPrevUUTOkAlarm = False

            tbUUTHILIM.BackColor = System.Drawing.Color.White
            tbUUTLOLIM.BackColor = System.Drawing.Color.White
            lbUUTH1.Visible = False
            lbUUTL1.Visible = False

            gPrevDeltaHiAlarm = False
            gPrevDeltaLoAlarm = False
            gPrevDeltaOkAlarm = False

            tbDELTAHILIM.BackColor = System.Drawing.Color.White
            tbDELTALOLIM.BackColor = System.Drawing.Color.White
            lbDeltaH1.Visible = False
            lbDeltaL1.Visible = False

            ' The per-channel LEDs are switched off together with their flags, so the LEDs and the
            ' flags agree after a reset.
            ledALMSTD.Value = False
            ledALMUUT.Value = False
            ledALMDELTA.Value = False

            ' These are the two summary LEDs, with the same TS and LD suffixes as the "Alarms:
            ' ON/OFF" labels set in EnabDisAlarmObjs.
            ledLimitAlarmTS.Value = False

            ledLimitAlarmLD.Value = False
        Catch ex As Exception
            ' The exception is shown and swallowed, so the caller carries on. Any assignments made
            ' before the failing line stay applied, which leaves the reset partial.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                                 "frmMainDisplay, Procedure: ResetAllAlarmConditions" & vbCrLf & _
                                 "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after a switch has actually changed state, that is, after ValidateAlarmLimits did not
    ''' cancel the change. One handler serves all three switches and dispatches on the control's
    ''' Name string. There is no Case Else, so a renamed switch matches nothing and only the summary
    ''' labels below are updated.
    ''' </summary>
    Private Sub EnabDisAlarmObjs(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swDELTAAED.StateChanged, swUUTAED.StateChanged, swSTDAED.StateChanged

        ' The cast assumes only Switch controls are wired to this handler; the Handles clause
        ' lists exactly three.
        Dim tSwitch As NationalInstruments.UI.WindowsForms.Switch = DirectCast(sender, NationalInstruments.UI.WindowsForms.Switch)
        'Disable/Enable the appropriate alarm controls on the screen when setting CHANGED in Setup Screen...!
        Try
            Select Case tSwitch.Name
                Case "swSTDAED"

                    ' Any toggle, on or off, clears this channel's previous-state flags, so alarm
                    ' tracking starts fresh under the new setting.
                    gPrevSTDHiAlarm = False
                    gPrevSTDLoAlarm = False
                    gPrevSTDOkAlarm = False

                    ' Turning the alarm on locks both limit boxes. This keeps the limits that
                    ' ValidateAlarmLimits just accepted from being edited while the alarm is
                    ' active. Turning it off makes them editable again.
                    If tSwitch.Value = True Then
                        tSwitch.Caption = "ON"
                        tbSTDHILIM.ReadOnly = True
                        tbSTDLOLIM.ReadOnly = True
                    Else
                        tSwitch.Caption = "OFF"
                        tbSTDHILIM.ReadOnly = False
                        tbSTDLOLIM.ReadOnly = False
                    End If

                    ' Highlighting and the indicator labels are cleared in both directions, so no
                    ' leftover alarm indication survives a toggle.
                    tbSTDHILIM.BackColor = System.Drawing.Color.White
                    tbSTDLOLIM.BackColor = System.Drawing.Color.White
                    lbSTDH1.Visible = False
                    lbSTDL1.Visible = False
                Case "swUUTAED"

                    ' Same sequence as the STD case, applied to the UUT controls and flags.
                    gPrevUUTHiAlarm = False
                    gPrevUUTLoAlarm = False
                    gPrevUUTOkAlarm = False

                    If tSwitch.Value = True Then
                        tSwitch.Caption = "ON"
                        tbUUTHILIM.ReadOnly = True
                        tbUUTLOLIM.ReadOnly = True
                    Else
                        tSwitch.Caption = "OFF"
                        tbUUTHILIM.ReadOnly = False
                        tbUUTLOLIM.ReadOnly = False
                    End If

                    tbUUTHILIM.BackColor = System.Drawing.Color.White
                    tbUUTLOLIM.BackColor = System.Drawing.Color.White
                    lbUUTH1.Visible = False
                    lbUUTL1.Visible = False
                Case "swDELTAAED"

                    ' Same sequence as the STD case, applied to the Delta controls and flags.
                    gPrevDeltaHiAlarm = False
                    gPrevDeltaLoAlarm = False
                    gPrevDeltaOkAlarm = False

                    If tSwitch.Value = True Then
                        tSwitch.Caption = "ON"
                        tbDELTAHILIM.ReadOnly = True
                        tbDELTALOLIM.ReadOnly = True
                    Else
                        tSwitch.Caption = "OFF"
                        tbDELTAHILIM.ReadOnly = False
                        tbDELTALOLIM.ReadOnly = False
                    End If

                    tbDELTAHILIM.BackColor = System.Drawing.Color.White
                    tbDELTALOLIM.BackColor = System.Drawing.Color.White
                    lbDeltaH1.Visible = False
                    lbDeltaL1.Visible = False
            End Select

            ' Both summary labels are recomputed from all three switches, not just the sender.
            ' Example: STD on and the others off makes the first test False and the ElseIf True,
            ' giving "Alarms: ON". Only when all three are off do the labels read "Alarms: OFF".
            If swSTDAED.Value = False And swUUTAED.Value = False And swDELTAAED.Value = False Then
                'When ALL are OFF...
                lbAlarmsOnOffLD.Text = "Alarms: OFF"
                lbAlarmsOnOffTS.Text = "Alarms: OFF"
            ElseIf swSTDAED.Value = True Or swUUTAED.Value = True Or swDELTAAED.Value = True Then
                'When ANY are ON...
                lbAlarmsOnOffLD.Text = "Alarms: ON"
                lbAlarmsOnOffTS.Text = "Alarms: ON"
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                                 "frmMainDisplay, Procedure: EnabDisAlarmOjbs" & vbCrLf & _
                                 "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before a switch changes and can veto the change through e.Cancel. Checks run in a fixed
    ''' order: empty high, empty low, non-numeric high, non-numeric low, high above 2000, low below
    ''' -500, then comparisons between high and low. The first failure shows a message, cancels,
    ''' forces the switch off and exits. If nothing fails, e.Cancel is left untouched and the change
    ''' proceeds to EnabDisAlarmObjs.
    ''' </summary>
    Private Sub ValidateAlarmLimits(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionCancelEventArgs) Handles swDELTAAED.StateChanging, swUUTAED.StateChanging, swSTDAED.StateChanging

        ' The sender identifies which channel's pair of limit boxes is checked; the other channels
        ' are not examined.
        Dim tSwitch As NationalInstruments.UI.WindowsForms.Switch = DirectCast(sender, NationalInstruments.UI.WindowsForms.Switch)

        Try
            Select Case tSwitch.Name
                Case "swSTDAED"
                    ' Trim makes a whitespace-only entry count as empty. The box is then set to
                    ' "0", so it holds a number the next time the limits are read.
                    If Trim(tbSTDHILIM.Text) = "" Then
                        'Nothing specified for HI Limit...
                        MsgBox("STD H1 limit cannot be nothing" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        ' Cancelling only blocks the requested change. Setting Value to False also
                        ' turns off an alarm that was already on, so the switch ends up off after
                        ' any validation failure.
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDHILIM.Text = "0"
                        Exit Sub
                    End If

                    If Trim(tbSTDLOLIM.Text) = "" Then
                        'Nothing specified for LO Limit...
                        MsgBox("STD L1 limit cannot be nothing!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If

                    ' IsNumeric and Val do not read text the same way. For example, "1,000" can
                    ' pass IsNumeric while Val stops at the comma and yields 1, so the range and
                    ' ordering checks below see Val's reading.
                    If Not IsNumeric(tbSTDHILIM.Text) Then
                        'Entry is not a number...
                        MsgBox("STD H1 limit is not a valid number!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Not IsNumeric(tbSTDLOLIM.Text) Then
                        'Entry is not a number...
                        MsgBox("STD L1 limit is not a valid number!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    ' Only the high limit has an upper bound and only the low limit a lower bound.
                    ' The bounds themselves, 2000 and -500, are accepted.
                    If Val(tbSTDHILIM.Text) > 2000 Then
                        MsgBox("STD H1 limit cannot be greater than 2000!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    ' Example: a low limit of "-600" gives Val -600, which is below -500. The box
                    ' is reset to "0" and the switch is forced off.
                    If Val(tbSTDLOLIM.Text) < -500 Then
                        MsgBox("STD L1 limit cannot be less than -500!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbSTDLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If

                    ' The comparison is numeric, so "5" and "5.0" are treated as equal and
                    ' rejected. This check and the two after it leave the typed text as it is, so
                    ' the user can correct it.
                    If Val(tbSTDHILIM.Text) = Val(tbSTDLOLIM.Text) Then
                        'Val entered for H1 EQUALS val entered for L1..
                        MsgBox("STD H1 limit cannot equal STD L1 limit!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    ' Example: high 10 and low 20 fail here because Val gives 10 < 20.
                    If Val(tbSTDHILIM.Text) < Val(tbSTDLOLIM.Text) Then
                        'Val entered for H1 IS LESS THAN val entered for L1...
                        MsgBox("STD H1 limit cannot be less than STD L1 limit!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    ' If this check passes too, execution falls out of the Select without setting
                    ' e.Cancel, so the switch change goes ahead.
                    If Val(tbSTDLOLIM.Text) > Val(tbSTDHILIM.Text) Then
                        'Val entered for L1 IS GRTR THAN val entered for H1...
                        MsgBox("STD L1 limit cannot be greater than STD H1 limit!" & vbCrLf & "STD Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                ' The UUT branch repeats the STD rules with its own boxes and messages. A rule
                ' changed in one branch has to be changed in all three to keep the channels
                ' consistent.
                Case "swUUTAED"
                    If Trim(tbUUTHILIM.Text) = "" Then
                        'Nothing specified for HI Limit...
                        MsgBox("UUT H1 limit cannot be nothing" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTHILIM.Text = "0"
                        Exit Sub
                    End If

                    If Trim(tbUUTLOLIM.Text) = "" Then
                        'Nothing specified for LO Limit...
                        MsgBox("UUT L1 limit cannot be nothing!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If

                    If Not IsNumeric(tbUUTHILIM.Text) Then
                        'Entry is not a number...
                        MsgBox("UUT H1 limit is not a valid number!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Not IsNumeric(tbUUTLOLIM.Text) Then
                        'Entry is not a number...
                        MsgBox("UUT L1 limit is not a valid number!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Val(tbUUTHILIM.Text) > 2000 Then
                        MsgBox("UUT H1 limit cannot be greater than 2000!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Val(tbUUTLOLIM.Text) < -500 Then
                        MsgBox("UUT L1 limit cannot be less than -500!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbUUTLOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If


                    If Val(tbUUTHILIM.Text) = Val(tbUUTLOLIM.Text) Then
                        'Val entered for H1 EQUALS val entered for L1..
                        MsgBox("UUT H1 limit cannot equal UUT L1 limit!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    If Val(tbUUTHILIM.Text) < Val(tbUUTLOLIM.Text) Then
                        'Val entered for H1 IS LESS THAN val entered for L1...
                        MsgBox("UUT H1 limit cannot be less than UUT L1 limit!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    If Val(tbUUTLOLIM.Text) > Val(tbUUTHILIM.Text) Then
                        'Val entered for L1 IS GRTR THAN val entered for H1...
                        MsgBox("UUT L1 limit cannot be greater than UUT H1 limit!" & vbCrLf & "UUT Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                ' The Delta branch applies the same bounds, 2000 and -500, and the same ordering
                ' rules as the other two channels.
                Case "swDELTAAED"
                    If Trim(tbDELTAHILIM.Text) = "" Then
                        'Nothing specified for HI Limit...
                        MsgBox("Delta H1 limit cannot be nothing" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTAHILIM.Text = "0"
                        Exit Sub
                    End If

                    If Trim(tbDELTALOLIM.Text) = "" Then
                        'Nothing specified for LO Limit...
                        MsgBox("Delta L1 limit cannot be nothing!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTALOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If

                    If Not IsNumeric(tbDELTAHILIM.Text) Then
                        'Entry is not a number...
                        MsgBox("Delta H1 limit is not a valid number!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTAHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Not IsNumeric(tbDELTALOLIM.Text) Then
                        'Entry is not a number...
                        MsgBox("Delta L1 limit is not a valid number!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTALOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Val(tbDELTAHILIM.Text) > 2000 Then
                        MsgBox("Delta H1 limit cannot be greater than 2000!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTAHILIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If
                    If Val(tbDELTALOLIM.Text) < -500 Then
                        MsgBox("Delta L1 limit cannot be less than -500!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        tbDELTALOLIM.Text = "0" 'to PREVENT ACTUAL EXCEPTION ERROR!!!!!
                        Exit Sub
                    End If


                    If Val(tbDELTAHILIM.Text) = Val(tbDELTALOLIM.Text) Then
                        'Val entered for H1 EQUALS val entered for L1..
                        MsgBox("Delta H1 limit cannot equal Delta L1 limit!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    If Val(tbDELTAHILIM.Text) < Val(tbDELTALOLIM.Text) Then
                        'Val entered for H1 IS LESS THAN val entered for L1...
                        MsgBox("Delta H1 limit cannot be less than Delta L1 limit!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If

                    If Val(tbDELTALOLIM.Text) > Val(tbDELTAHILIM.Text) Then
                        'Val entered for L1 IS GRTR THAN val entered for H1...
                        MsgBox("Delta L1 limit cannot be greater than Delta H1 limit!" & vbCrLf & "Delta Alarm will be deactivated!", MsgBoxStyle.OkOnly, "Alert! Limit validation failed")
                        e.Cancel = True
                        If tSwitch.Value = True Then tSwitch.Value = False
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            ' A failure here leaves e.Cancel at whatever value it held when the exception was
            ' raised.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                                 "frmMainDisplay, Procedure: ValidateAlarmLimits" & vbCrLf & _
                                 "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Moves the caret to the end of the alarm list on every mouse press.
    ''' </summary>
    Private Sub tbAlarmList_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tbAlarmList.MouseDown
        'Sets the cursor to the end of text when a mouse RE/click occurs over the rtb control
        'Prevents the control from auto-scrolling to rtb UPON NEW text being added to the field.
        'For the displaying of some text fields that are set as read-only. (as opposed to disabled)
        'Sets the cursor at the END of that text being displayed for the currently selected setting.

        Try
            ' TextLength is one past the last character, so the caret lands after the final
            ' character and any selection collapses. For empty text this is 0.
            tbAlarmList.SelectionStart = tbAlarmList.TextLength
            ' Scrolling follows the caret, so the end of the list stays in view after the click.
            tbAlarmList.ScrollToCaret2X()
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                                 "frmMainDisplay, Procedure: tbAlarmList_MouseDown" & vbCrLf & _
                                 "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Filters keystrokes for all six limit boxes. Setting KeyChar to ChrW(0) makes the box ignore
    ''' the key. Text added other than by typing does not pass through KeyPress, which is one reason
    ''' ValidateAlarmLimits still checks for empty and non-numeric text.
    ''' </summary>
    Private Sub CheckEntryHiLoLims(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbDELTALOLIM.KeyPress, tbDELTAHILIM.KeyPress, tbUUTLOLIM.KeyPress, tbUUTHILIM.KeyPress, tbSTDLOLIM.KeyPress, tbSTDHILIM.KeyPress

        ' The cast assumes the sender is a TextBox, which holds for the six controls in the
        ' Handles clause.
        Dim tTextBox As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        Try
            ' The length is measured before the key is applied, so a key typed at length 8 is
            ' accepted and the entry tops out at 9 characters. Example: with "123456789" in the
            ' box, a further digit is discarded but backspace still works. With 9 characters,
            ' typing over a selection is also refused.
            If Len(tTextBox.Text) >= 9 Then
                ' Backspace arrives as character code 8, which equals the numeric value of
                ' Keys.Back, so the comparison works between the Integer and the enum.
                If Asc(e.KeyChar) = Keys.Back Then 'keycode for backspace, so allow it to be processed
                    Exit Sub
                End If
                e.KeyChar = ChrW(0) 'Discard the key.
            Else
                ' Under the length cap, AllowRealNumbers decides each character alone; a False
                ' result discards the key.
                If AllowRealNumbers(e.KeyChar) = False Then ' If not an Integer...
                    e.KeyChar = ChrW(0) 'Discard the key.
                End If
            End If

        Catch ex As Exception
            ' The error is shown and swallowed, so a failing check leaves the key unchanged and it
            ' reaches the box.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                                 "frmMainDisplay.vb, Procedure: CheckEntryHiLoLims" & vbCrLf & _
                                 "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

End Class

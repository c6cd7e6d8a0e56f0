' Handles three groups of events on the main display form. Turning the increment/decrement knob
' moves one end of the Y axis on both scatter plots together. A button clears the alarm text list
' and its counter, and clicking an alarm LED acknowledges it. The knob handler keeps its last
' reading in prevVal and uses bIncDecArmed so that the first event only arms it. Each later step
' changes tbVal by knbAdjustFactor, and swAdjustYmaxYmin chooses whether the minimum (True) or the
' maximum (False) of both plots follows, within fixed and mutual limits.
Option Strict On
Option Explicit On

Imports NationalInstruments
Imports System.Runtime.InteropServices
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last knob reading seen by knbIncDec_ValueChanged, used to tell the direction of the next
    ''' turn. Every step branch stores the current reading here, but arming sets it to 0 instead of
    ''' the knob's reading.
    ''' </summary>
    Private prevVal As Double
    ''' <summary>
    ''' Stays False until the first knob event that arrives while the scaling switch is on. That
    ''' event only sets this flag and zeroes prevVal, so it changes nothing on the plots. Nothing in
    ''' this file sets it back to False.
    ''' </summary>
    Private bIncDecArmed As Boolean


    ''' <summary>
    ''' Treats the knob as endless: only the direction of each change matters, never its size. One
    ''' step equals knbAdjustFactor. A jump straight between the two range ends is read as a wrap
    ''' past the end, not as a large move the other way.
    ''' </summary>
    Private Sub knbIncDec_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles knbIncDec.ValueChanged
        Try
            Dim curVal As Double
            Dim adjFactor As Double

            ' While swScalingAutoMan is False the knob is ignored and prevVal is not updated, so
            ' turns made in that time are not tracked.
            If swScalingAutoMan.Value = False Then Exit Sub
            adjFactor = knbAdjustFactor.Value
            curVal = knbIncDec.Value
            ' Because prevVal becomes 0 here, the next reading is compared with 0. For example, a
            ' reading of 3 counts as a step up, and a reading of 0 falls through every branch and
            ' changes nothing.
            If bIncDecArmed = False Then
                bIncDecArmed = True
                prevVal = 0
            ElseIf prevVal = knbIncDec.Range.Maximum And curVal = knbIncDec.Range.Minimum Then
                ' The added amount adjFactor - (adjFactor - adjFactor) reduces to adjFactor. Val
                ' reads the leading number of the text, so "12.5" with a factor of 2 becomes
                ' "14.5", and text with no leading number counts as 0.
                tbVal.Text = CStr(Val(tbVal.Text) + (adjFactor - (adjFactor - adjFactor)))
                prevVal = curVal
                ' Maximum mode. The limit test uses the current axis maxima plus the step, not
                ' tbVal. For example, a maximum of 1990 with a factor of 20 gives 2010 >= 2000, so
                ' both maxima are clamped to 2000 and tbVal is overwritten with 2000.
                If swAdjustYmaxYmin.Value = False Then
                    If (ScatterPlotBothSTD.YAxis.Range.Maximum + adjFactor) >= 2000.0# Or (ScatterPlotBothUUT.YAxis.Range.Maximum + adjFactor) >= 2000.0# Then
                        MsgBox("Y-Axis Max. limit of 2000 exceeded! Max. limit will be set to 2000.", MsgBoxStyle.OkOnly, "Y-Axis Max. Limit Exceeded!")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, 2000.0#)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, 2000.0#)
                        tbVal.Text = CStr(2000)
                        Exit Sub
                    End If
                ElseIf swAdjustYmaxYmin.Value = True Then
                    ' Minimum mode keeps the minimum below the maximum on either plot. For
                    ' example, min 95, max 100 and factor 10 give 105 >= 100, so each plot's
                    ' minimum is set to its own maximum minus 10, and tbVal shows the value for
                    ' the STD plot.
                    If (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor) >= ScatterPlotBothSTD.YAxis.Range.Maximum Or (ScatterPlotBothUUT.YAxis.Range.Minimum + adjFactor) >= ScatterPlotBothUUT.YAxis.Range.Maximum Then
                        MsgBox("Y-Axis Min. limit exceeded Max. limit. Min. limit will be set to " & (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor).ToString(), MsgBoxStyle.OkOnly, "Y-Axis Min. Limit Exceeded Max. Limit")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor, ScatterPlotBothSTD.YAxis.Range.Maximum)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Maximum - adjFactor, ScatterPlotBothUUT.YAxis.Range.Maximum)
                        tbVal.Text = (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor).ToString()
                        Exit Sub
                    End If
                End If
                ' No limit was hit, so the new tbVal is applied to the chosen end of both plots
                ' and the other end is kept. CDbl throws on text it cannot convert, and that error
                ' lands in the Catch below.
                If swAdjustYmaxYmin.Value = True Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothSTD.YAxis.Range.Maximum)
                    ScatterPlotBothUUT.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothUUT.YAxis.Range.Maximum)
                ElseIf swAdjustYmaxYmin.Value = False Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, CDbl(tbVal.Text))
                    ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, CDbl(tbVal.Text))
                End If
            ElseIf curVal = knbIncDec.Range.Maximum And prevVal = knbIncDec.Range.Minimum Then
                tbVal.Text = CStr(Val(tbVal.Text) - (adjFactor - (adjFactor - adjFactor)))
                prevVal = curVal
                If swAdjustYmaxYmin.Value = False Then
                    ' Maximum mode on a decrement keeps the maximum above the minimum by the
                    ' factor. For example, min 0, max 15 and factor 20 give -5 <= 0, so the
                    ' maximum is set to min + 20 = 20.
                    If (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor) <= ScatterPlotBothSTD.YAxis.Range.Minimum Or (ScatterPlotBothUUT.YAxis.Range.Maximum - adjFactor) <= ScatterPlotBothUUT.YAxis.Range.Minimum Then
                        MsgBox("Y-Axis Max. limit exceeded Min. limit. Max. limit will be set to " & (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor).ToString(), MsgBoxStyle.OkOnly, "Y-Axis Max. Limit Exceeded Min. Limit")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, ScatterPlotBothUUT.YAxis.Range.Minimum + adjFactor)
                        tbVal.Text = (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor).ToString()
                        Exit Sub
                    End If
                ElseIf swAdjustYmaxYmin.Value = True Then
                    ' Minimum mode on a decrement has a floor of -500. For example, a minimum of
                    ' -490 with a factor of 20 gives -510, so both minima become -500.
                    If (ScatterPlotBothSTD.YAxis.Range.Minimum - adjFactor) <= -500.0# Or (ScatterPlotBothUUT.YAxis.Range.Minimum - adjFactor) <= -500.0# Then
                        MsgBox("Y-Axis Min. limit value of -500 exceeded! Min. limit will be set to -500.", MsgBoxStyle.OkOnly, "Y-Axis Min. Limit Exceeded!")
                        ScatterPlotBothSTD.YAxis.Range = New Range(-500.0#, ScatterPlotBothSTD.YAxis.Range.Maximum)
                        ScatterPlotBothUUT.YAxis.Range = New Range(-500.0#, ScatterPlotBothUUT.YAxis.Range.Maximum)
                        tbVal.Text = CStr(-500)
                        Exit Sub
                    End If
                End If
                If swAdjustYmaxYmin.Value = True Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothSTD.YAxis.Range.Maximum)
                    ScatterPlotBothUUT.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothUUT.YAxis.Range.Maximum)
                ElseIf swAdjustYmaxYmin.Value = False Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, CDbl(tbVal.Text))
                    ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, CDbl(tbVal.Text))
                End If
            ElseIf curVal > prevVal Then
                tbVal.Text = CStr(Val(tbVal.Text) + (adjFactor - (adjFactor - adjFactor)))
                prevVal = curVal
                If swAdjustYmaxYmin.Value = False Then
                    If (ScatterPlotBothSTD.YAxis.Range.Maximum + adjFactor) >= 2000.0# Or (ScatterPlotBothUUT.YAxis.Range.Maximum + adjFactor) >= 2000.0# Then
                        MsgBox("Y-Axis Max. limit value of 2000 exceeded! Max. limit will be set to 2000.", MsgBoxStyle.OkOnly, "Y-Axis Max. Limit Exceeded!")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, 2000.0#)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, 2000.0#)
                        tbVal.Text = CStr(2000)
                        Exit Sub
                    End If
                ElseIf swAdjustYmaxYmin.Value = True Then
                    If (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor) >= ScatterPlotBothSTD.YAxis.Range.Maximum Or (ScatterPlotBothUUT.YAxis.Range.Minimum + adjFactor) >= ScatterPlotBothUUT.YAxis.Range.Maximum Then
                        MsgBox("Y-Axis Min. limit exceeded Max. limit. Min. limit will be set to " & (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor).ToString(), MsgBoxStyle.OkOnly, "Y-Axis Min. Limit Exceeded Max. Limit")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor, ScatterPlotBothSTD.YAxis.Range.Maximum)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Maximum - adjFactor, ScatterPlotBothUUT.YAxis.Range.Maximum)
                        tbVal.Text = (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor).ToString()
                        Exit Sub
                    End If
                End If
                If swAdjustYmaxYmin.Value = True Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothSTD.YAxis.Range.Maximum)
                    ScatterPlotBothUUT.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothUUT.YAxis.Range.Maximum)
                ElseIf swAdjustYmaxYmin.Value = False Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, CDbl(tbVal.Text))
                    ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, CDbl(tbVal.Text))
                End If
            ElseIf curVal < prevVal Then
                tbVal.Text = CStr(Val(tbVal.Text) - (adjFactor - (adjFactor - adjFactor)))
                prevVal = curVal
                If swAdjustYmaxYmin.Value = False Then
                    If (ScatterPlotBothSTD.YAxis.Range.Maximum - adjFactor) <= ScatterPlotBothSTD.YAxis.Range.Minimum Or (ScatterPlotBothUUT.YAxis.Range.Maximum - adjFactor) <= ScatterPlotBothUUT.YAxis.Range.Minimum Then
                        MsgBox("Y-Axis Max. limit exceeded Min. limit. Max. limit will be set to " & (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor).ToString(), MsgBoxStyle.OkOnly, "Y-Axis Max. Limit Exceeded Min. Limit")
                        ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor)
                        ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, ScatterPlotBothUUT.YAxis.Range.Minimum + adjFactor)
                        tbVal.Text = (ScatterPlotBothSTD.YAxis.Range.Minimum + adjFactor).ToString()
                        Exit Sub
                    End If
                ElseIf swAdjustYmaxYmin.Value = True Then
                    If (ScatterPlotBothSTD.YAxis.Range.Minimum - adjFactor) <= -500.0# Or (ScatterPlotBothUUT.YAxis.Range.Minimum - adjFactor) <= -500.0# Then
                        MsgBox("Y-Axis Min. limit value of -500 exceeded! Min. limit will be set to -500.", MsgBoxStyle.OkOnly, "Y-Axis Min. Limit Exceeded!")
                        ScatterPlotBothSTD.YAxis.Range = New Range(-500.0#, ScatterPlotBothSTD.YAxis.Range.Maximum)
                        ScatterPlotBothUUT.YAxis.Range = New Range(-500.0#, ScatterPlotBothUUT.YAxis.Range.Maximum)
                        tbVal.Text = CStr(-500)
                        Exit Sub
                    End If
                End If
                If swAdjustYmaxYmin.Value = True Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothSTD.YAxis.Range.Maximum)
                    ScatterPlotBothUUT.YAxis.Range = New Range(CDbl(tbVal.Text), ScatterPlotBothUUT.YAxis.Range.Maximum)
                ElseIf swAdjustYmaxYmin.Value = False Then
                    ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, CDbl(tbVal.Text))
                    ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, CDbl(tbVal.Text))
                End If
            End If

        Catch ex As Exception
            ' Any failure, including a conversion error from tbVal, is shown in a message box
            ' captioned with the exception type. Any plot range set before the failure stays in
            ' place.
            MessageBox.Show("The following error occurred in..." & vbNewLine & _
                            "frmMainDisplay, Procedure: " & "knbIncDec_ValueChanged" & vbNewLine & _
                            "Err message: " & ex.Message.ToString, _
                            ex.GetType().ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Button handler that delegates to the public reset, so other code can clear the list the same
    ''' way.
    ''' </summary>
    Private Sub butClearAlarmList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClearAlarmList.Click
        ResetAlarmListAndCounter()
    End Sub

    Public Sub ResetAlarmListAndCounter()
        Try
            ' Clears the text first and then resets gAlarmListCount, so the count matches the
            ' emptied list.
            tbAlarmList.Clear()
            gAlarmListCount = 0

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbNewLine & _
                            "frmMainDisplay, Procedure: " & "ResetAlarmListAndCounter" & vbNewLine & _
                            "Err message: " & ex.Message.ToString, _
                            ex.GetType().ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Acknowledges the alarm LED that was clicked by switching it off. Once all three alarm LEDs
    ''' are off, it also clears the two limit alarm LEDs.
    ''' </summary>
    Private Sub AckAlarm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ledALMDELTA.Click, ledALMSTD.Click, ledALMUUT.Click
        Dim tempLed As Led
        ' The cast sits before the Try, so a failure here would not reach this handler's Catch.
        ' The Handles clause wires only the three alarm LEDs to this handler.
        tempLed = CType(sender, Led)
        Try
            ' Runs on every click, before checking which LED was clicked or whether it was lit.
            EnabDisbAlarmSound("SoundStop", "")
            ' Dispatches by the control's Name string. If a LED is renamed without updating these
            ' cases, a click on it still makes the sound call but no longer turns that LED off.
            Select Case tempLed.Name
                Case "ledALMSTD"
                    If ledALMSTD.Value = True Then
                        ledALMSTD.Value = False
                    End If
                Case "ledALMUUT"
                    If ledALMUUT.Value = True Then
                        ledALMUUT.Value = False
                    End If
                Case "ledALMDELTA"
                    If ledALMDELTA.Value = True Then
                        ledALMDELTA.Value = False
                    End If
            End Select
            ' The limit alarm LEDs are cleared only when all three alarm LEDs are off.
            ' Acknowledging one of two lit alarms leaves them on.
            If ledALMSTD.Value = False And ledALMUUT.Value = False And ledALMDELTA.Value = False Then
                ledLimitAlarmTS.Value = False
                ledLimitAlarmLD.Value = False
            End If
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbNewLine & _
                            "frmMainDisplay, Procedure: " & "AckAlarm" & vbNewLine & _
                            "Err message: " & ex.Message.ToString, _
                            ex.GetType().ToString)
        End Try
    End Sub

End Class

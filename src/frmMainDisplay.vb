Imports System.IO
Imports System.IO.Ports
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports Ivi.Visa.Interop

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

#Region " Events Of frmMainDisplay Class Code  "
    ''' <summary>
    ''' This covers ten menu items together. The STD and UUT IRTD items are not included and are
    ''' handled separately by callers.
    ''' </summary>
    Public Sub EnabDisabFormMenuItems(ByVal MyEnable As Boolean)
        Try
            'enable format disables all the non used menu bar selections >>>
            Me.FindProbesToolStripMenuItem.Enabled = MyEnable
            Me.LiveDataToolStripMenuItem.Enabled = MyEnable
            Me.TrendsStatisticsToolStripMenuItem.Enabled = MyEnable
            Me.SettingsToolStripMenuItem.Enabled = MyEnable
            Me.ValidateToolStripMenuItem.Enabled = MyEnable
            Me.ExitToolStripMenuItem.Enabled = MyEnable
            Me.AboutToolStripMenuItem.Enabled = MyEnable
            Me.LogFileToolStripMenuItem.Enabled = MyEnable
            '
            Me.PreferencesToolStripMenuItem.Enabled = MyEnable
            Me.AlarmsToolStripMenuItem.Enabled = MyEnable
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, " & "Procedure: EnabDisabFormMenuItems" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub 'EnabDisabFormMenuItems()
    '
    Public Sub InitializeDisplay()
        ' Everything runs in one Try, so the first exception skips every step after it and shows
        ' only a message box.
        Try
            'start form in Find Probes tab, but disable all other selections in the menu bar >>>
            Call EnabDisabFormMenuItems(True)

            '>>>Find Probes controls/displays >>>
            Me.StandardIRTDToolStripMenuItem.Enabled = False
            Me.UUTIRTDToolStripMenuItem.Enabled = False
            Me.gbxProbe1.Enabled = False
            Me.gbxProbe2.Enabled = False
            Me.gbxStatProbe1.Enabled = False
            Me.gbxStatProbe2.Enabled = False
            Me.lbDeltaLiveDataPage1.Enabled = False
            Me.swEnableLogFileProbe1.Value = False
            Me.tbctrlTrendControls.Enabled = False
            Me.AlarmsToolStripMenuItem.Enabled = False
            Me.LogFileToolStripMenuItem.Enabled = False
            Me.tbSTDBusyScreen.Visible = False
            Me.tbUUTBusyScreen.Visible = False
            '
            gSTDProbeInitialParamsRead = False
            gUUTProbeInitialParamsRead = False
            gEnableStdDisplay = False
            gEnableUUTDisplay = False
            Me.LedProbe1.Visible = False
            Me.LedProbe2.Visible = False
            Me.LedProbe1.Value = False
            Me.LedProbe2.Value = False
            Me.lbSTDH1.Visible = False
            Me.lbSTDL1.Visible = False
            Me.lbUUTH1.Visible = False
            Me.lbUUTL1.Visible = False
            Me.lbDeltaH1.Visible = False
            Me.lbDeltaL1.Visible = False
            Me.tbAddr1.Text = "Address:"
            Me.tbSNProbe1.Text = "S/N:"
            Me.tbScaleProbe1.Text = "Scale:"
            Me.tbCalDateProbe1.Text = "Cal Date:"
            Me.tbUserLabelProbe1.Text = "User Label:"
            Me.tbPrb1Units.Text = "Units"
            Me.tbTempProbe1.Text = ""
            Me.tbSTDInvalidRdg.Text = ""
            Me.tbLogFile1.Text = cNA
            '
            Me.tbAddr2.Text = "Address:"
            Me.tbSNProbe2.Text = "S/N:"
            Me.tbScaleProbe2.Text = "Scale:"
            Me.tbCalDateProbe2.Text = "Cal Date:"
            Me.tbUserLabelProbe2.Text = "User Label:"
            Me.tbPrb2Units.Text = "Units"
            Me.tbTempProbe2.Text = ""
            Me.tbUUTInvalidRdg.Text = ""
            '
            Me.lbStartTimeBoth.Text = "Start Time:"
            Me.lbDurationBoth.Text = "Duration:"
            '
            Me.gbSTDStats.Text = "(STD)"
            Me.lbSerialNum1Both.Text = "S/N:"
            '
            Me.gbUUTStats.Text = "(UUT)"
            Me.lbSerialNum2Both.Text = "S/N:"

            '
            frmAutoDetectIrtd.tbAddress.Text = cNA
            frmAutoDetectIrtd.tbBaudRate.Text = cNA
            frmAutoDetectIrtd.tbComPort.Text = cNA
            '
            Me.tbTimeStampLogFile.Text = ""
            Me.tslStatus.Text = ""
            '
            Me.sldSampleRate.Value = CInt(gIrtdRefreshRate / 1000)
            Me.SlideTrendTimeBoth.Value = 1
            ' The caption shows hours and minutes, so 1 hr reads "(60 mins.)".
            Me.SlideTrendTimeBoth.Caption = "Auto Reset Trends Every " & Me.SlideTrendTimeBoth.Value.ToString & " hrs. (" & _
                                             Me.SlideTrendTimeBoth.Value * 60 & " mins.)"
            ' The sample rate slider must be nonzero here, because CInt of 60/0 throws and the
            ' Catch below skips the rest of the set-up. For example, 2 secs shows 30 rdgs/min and
            ' 7 secs shows CInt(8.57) = 9.
            Me.sldSampleRate.Caption = "Sample Rate " & Me.sldSampleRate.Value.ToString & " secs (" & CInt(60 / CInt(Me.sldSampleRate.Value)) & " rdgs/min)"
            ' This copies the caption built just above, so the caption must be set first.
            Me.lbSampleRate.Text = "@ " & Me.sldSampleRate.Caption
            '
            Call ResetStatisticLabels("ResetAll")
            '
            Me.ScatterPlotBothSTD.ClearData()
            If Me.ScatterPlotBothSTD.HistoryCount < 1 Then
                ' The backslashes make h, m and s literal letters, so an axis time shows as 09h
                ' 05m 30s. Here hh is the 12-hour clock.
                Me.ScatterPlotBothSTD.XAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "hh\h\ mm\m\ ss\s")
                ' Y-axis values always show three decimals.
                Me.ScatterPlotBothSTD.YAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Numeric, "0.000")
                ' The capacity depends on both sliders, which are set above, so those lines must
                ' stay ahead of this block. For example, 1 hr at 1 sec gives 3600 points.
                Me.ScatterPlotBothSTD.HistoryCapacity = Me.CalcNumberOfPlottingPoints(Me.SlideTrendTimeBoth.Value)
                ' All three plots get the same capacity, so the last plot to write this box leaves
                ' the same number.
                Me.tbPointsBoth.Text = Me.ScatterPlotBothSTD.HistoryCapacity
            End If
            '
            Me.ScatterPlotBothUUT.ClearData()
            If Me.ScatterPlotBothUUT.HistoryCount < 1 Then
                Me.ScatterPlotBothUUT.XAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "hh\h\ mm\m\ ss\s")
                Me.ScatterPlotBothUUT.YAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Numeric, "0.000")
                Me.ScatterPlotBothUUT.HistoryCapacity = Me.CalcNumberOfPlottingPoints(Me.SlideTrendTimeBoth.Value)
                Me.tbPointsBoth.Text = Me.ScatterPlotBothUUT.HistoryCapacity
            End If
            '
            Me.ScatterPlotDelta.ClearData()
            If Me.ScatterPlotDelta.HistoryCount < 1 Then
                Me.ScatterPlotDelta.XAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.DateTime, "hh\h\ mm\m\ ss\s")
                Me.ScatterPlotDelta.YAxis.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Numeric, "0.000")
                Me.ScatterPlotDelta.HistoryCapacity = Me.CalcNumberOfPlottingPoints(Me.SlideTrendTimeBoth.Value)
                Me.tbPointsBoth.Text = Me.ScatterPlotDelta.HistoryCapacity
            End If
            '
            Me.TrendsStatisticsToolStripMenuItem.BackColor = Color.SlateGray
            Me.LiveDataToolStripMenuItem.BackColor = Color.Cyan
            Me.SettingsToolStripMenuItem.BackColor = Color.SlateGray
            Me.FindProbesToolStripMenuItem.BackColor = Color.SlateGray
            Me.AlarmsToolStripMenuItem.BackColor = Color.SlateGray
            Me.LogFileToolStripMenuItem.BackColor = Color.SlateGray
            '
            Call SelectMyTabPage(Me.tcMain, "tpLiveData", Me.tbTabHide)
            '    
            Me.swShowSTD.Value = True
            Me.swShowUUT.Value = True
            Me.swShowDelta.Value = True
            Me.ScatterGraphBoth.YAxes(0).Visible = True
            Me.ScatterGraphBoth.YAxes(1).Visible = True
            '
            gCurrentIndex1 = 0
            gCurrentIndex2 = 0
            '
            Me.swCursorCtrl.Value = False
            Me.swSTDCursor.Value = False
            Me.swUUTCursor.Value = False
            Me.swDeltaCursor.Value = False
            ' This detaches the data cursor from any plot so that no cursor is active until the
            ' user turns one on.
            Me.dataCursor.Plot = Nothing
            Me.swTrackPlotPoint.Value = False
            '
            Me.lbScaleMode.Text = "Scaling Mode: AUTO"
            ' Scaling starts in AUTO, so the manual Y-axis adjust controls below stay disabled and
            ' the adjust panel stays hidden.
            Me.swScalingAutoMan.Value = False
            Me.swScalingAutoMan.Caption = "AUTO"
            Me.swAdjustYmaxYmin.Value = False
            Me.swAdjustYmaxYmin.Caption = "Y-Max."
            Me.knbAdjustFactor.Enabled = False
            Me.knbAdjustFactor.Value = 0.001
            Me.knbIncDec.Enabled = False
            Me.knbIncDec.Value = 1
            Me.swAdjustYmaxYmin.Enabled = False
            Me.tbVal.Text = "0"
            Me.panAdjustChartYAxis.Visible = False
            '
            Me.swSTDAED.Value = False
            Me.swUUTAED.Value = False
            Me.swDELTAAED.Value = False
            Me.lbLogFileOnOffLD.Text = "Log File: OFF"
            Me.lbLogFileOnOffTS.Text = "Log File: OFF"
            Me.lbAlarmsOnOffLD.Text = "Alarms: OFF"
            Me.lbAlarmsOnOffTS.Text = "Alarms: OFF"
            '
            Me.tbSTDHILIM.ReadOnly = False
            Me.tbSTDLOLIM.ReadOnly = False
            Me.tbUUTHILIM.ReadOnly = False
            Me.tbUUTLOLIM.ReadOnly = False
            Me.tbDELTAHILIM.ReadOnly = False
            Me.tbDELTALOLIM.ReadOnly = False
            '
            Me.ledALMSTD.Value = False
            Me.ledALMUUT.Value = False
            Me.ledALMDELTA.Value = False
            Me.swSTDAED.Caption = "OFF"
            Me.swUUTAED.Caption = "OFF"
            Me.swDELTAAED.Caption = "OFF"
            '
            Me.ledLimitAlarmTS.Value = False
            Me.ledLimitAlarmLD.Value = False
            '
            gPrevSTDHiAlarm = False
            gPrevSTDLoAlarm = False
            gPrevSTDOkAlarm = False
            gPrevUUTHiAlarm = False
            gPrevUUTLoAlarm = False
            gPrevUUTOkAlarm = False
            gPrevDeltaHiAlarm = False
            gPrevDeltaLoAlarm = False
            gPrevDeltaOkAlarm = False
            '
            Me.tbSTDHILIM.BackColor = Color.White
            Me.tbSTDLOLIM.BackColor = Color.White
            Me.tbUUTHILIM.BackColor = Color.White
            Me.tbUUTLOLIM.BackColor = Color.White
            Me.tbDELTAHILIM.BackColor = Color.White
            Me.tbDELTALOLIM.BackColor = Color.White
            '
            Me.tbctrlTrendControls.SelectTab("tpStatus")
            '
            Me.lbAlarmUnits.Text = "(" & ChrW(176) & "C)"
            'initialiaze new sound combo box >>>
            Me.cbAlarmSound.SelectedIndex = 0
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: InitializeDisplay" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'InitializeDisplay()
    '
    Public Sub ResetStatisticLabels(ByVal ResetOption As String)
        Try
            Select Case ResetOption
                Case "ResetAll"
                    Me.lbMax1Both.Text = "MAX: N/A"
                    Me.lbAvg1Both.Text = "AVG: N/A"
                    Me.lbMin1Both.Text = "MIN: N/A"
                    Me.lbDelta1Both.Text = "DELTA: N/A"
                    Me.lbMax1BothLD.Text = "MAX: N/A"
                    Me.lbAvg1BothLD.Text = "AVG: N/A"
                    Me.lbMin1BothLD.Text = "MIN: N/A"
                    Me.lbDelta1BothLD.Text = "DELTA: N/A"
                    Me.lbMax2Both.Text = "MAX: N/A"
                    Me.lbAvg2Both.Text = "AVG: N/A"
                    Me.lbMin2Both.Text = "MIN: N/A"
                    Me.lbDelta2Both.Text = "DELTA: N/A"
                    Me.lbMax2BothLD.Text = "MAX: N/A"
                    Me.lbAvg2BothLD.Text = "AVG: N/A"
                    Me.lbMin2BothLD.Text = "MIN: N/A"
                    Me.lbDelta2BothLD.Text = "DELTA: N/A"
                    Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: N/A"
                    Me.lbDeltaUUTSTDBoth.Text = "DELTA: N/A"
                    Me.lbDurationBoth.Text = "DURATION: N/A"
                    Me.lbStartTimeBoth.Text = "START: N/A"
                    '
                    Me.lbDeltaLast5Mins.Text = "(Avg. Last 5 Mins.): " & GetLast5MinDeltaAverage(5, 0.0, True)
                    Me.lbDeltaLast10Mins.Text = "(Avg. Last 10 Mins.): " & GetLast10MinDeltaAverage(5, 0.0, True)
                Case "ResetSTD"
                    ' The STD and UUT resets both clear the shared duration and start time labels.
                    Me.lbMax1Both.Text = "MAX: N/A"
                    Me.lbAvg1Both.Text = "AVG: N/A"
                    Me.lbMin1Both.Text = "MIN: N/A"
                    Me.lbDelta1Both.Text = "DELTA: N/A"
                    '
                    Me.lbMax1BothLD.Text = "MAX: N/A"
                    Me.lbAvg1BothLD.Text = "AVG: N/A"
                    Me.lbMin1BothLD.Text = "MIN: N/A"
                    Me.lbDelta1BothLD.Text = "DELTA: N/A"
                    '
                    Me.lbDurationBoth.Text = "DURATION: N/A"
                    Me.lbStartTimeBoth.Text = "START: N/A"
                Case "ResetUUT"
                    Me.lbMax2Both.Text = "MAX: N/A"
                    Me.lbAvg2Both.Text = "AVG: N/A"
                    Me.lbMin2Both.Text = "MIN: N/A"
                    Me.lbDelta2Both.Text = "DELTA: N/A"
                    '
                    Me.lbMax2BothLD.Text = "MAX: N/A"
                    Me.lbAvg2BothLD.Text = "AVG: N/A"
                    Me.lbMin2BothLD.Text = "MIN: N/A"
                    Me.lbDelta2BothLD.Text = "DELTA: N/A"
                    '
                    Me.lbDurationBoth.Text = "DURATION: N/A"
                    Me.lbStartTimeBoth.Text = "START: N/A"
                Case "ResetDelta"
                    Me.lbDeltaUUTSTDBoth.Text = "DELTA: N/A"
                    Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: N/A"
                    Me.lbDeltaLast5Mins.Text = "(Avg. Last 5 Mins.): " & GetLast5MinDeltaAverage(5, 0.0, True)
                    Me.lbDeltaLast10Mins.Text = "(Avg. Last 10 Mins.): " & GetLast10MinDeltaAverage(5, 0.0, True)
            End Select
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: ResetStatisticLabels" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'ResetStatisticLabels()
    '
    Public Function CalcNumberOfPlottingPoints(ByVal slideval As Double) As Integer
        Try
            ' Slider hours times 3600, divided by the sample period in seconds, gives the plot
            ' capacity. For example, 1 hr at 2 secs gives 1800 points and 2 hrs at 3 secs gives
            ' 2400. CInt rounds the result, and anything below 1 is raised to 1.
            CalcNumberOfPlottingPoints = CInt(slideval * 3600 / CInt(Me.sldSampleRate.Value))
            If (CalcNumberOfPlottingPoints < 1) Then CalcNumberOfPlottingPoints = 1
            '
            Return CalcNumberOfPlottingPoints
        Catch exc As Exception
            ' A sample rate of zero makes the division Infinity, and CInt then throws an overflow.
            ' The result falls back to 1 point, so the plot still has a usable capacity.
            CalcNumberOfPlottingPoints = 1
            Return CalcNumberOfPlottingPoints
        End Try
    End Function 'End function CalcNumberOfPlottingPoints()
    ''' <summary>
    ''' gEnableStdDisplay must be set before this is called. Enabling clears the STD statistics and
    ''' restarts its index at 0. Disabling closes any open log first.
    ''' </summary>
    Public Sub EnableStdProbeDisplay()
        Try
            If gEnableStdDisplay = True Then
                Me.tbSTDBusyScreen.Visible = True
                Me.gbxProbe1.Enabled = True
                Me.gbxStatProbe1.Enabled = True
                Me.tbLogFile1.Text = cNA
                Me.tbSNProbe1.Text = "S/N:"
                Me.tbTempProbe1.Text = ""
                Me.LedProbe1.Visible = True
                '
                Me.lbMax1Both.Text = "MAX: N/A"
                Me.lbAvg1Both.Text = "AVG: N/A"
                Me.lbMin1Both.Text = "MIN: N/A"
                Me.lbDelta1Both.Text = "DELTA: N/A"
                '
                Me.lbMax1BothLD.Text = "MAX: N/A"
                Me.lbAvg1BothLD.Text = "AVG: N/A"
                Me.lbMin1BothLD.Text = "MIN: N/A"
                Me.lbDelta1BothLD.Text = "DELTA: N/A"
                '
                gCurrentIndex1 = 0
            Else
                If Me.swEnableLogFileProbe1.Value = True Then   'if logging is enabled then turn off
                    ' The log file is closed before the switch is turned off so the switch never
                    ' shows OFF while a file is still open.
                    Call CloseProbeLogFile()
                    Me.swEnableLogFileProbe1.Value = False
                End If
                Me.gbxProbe1.Enabled = False
                Me.gbxStatProbe1.Enabled = False
                Me.LedProbe1.Visible = False
            End If
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: EnableStdProbeDisplay" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'EnableStdProbeDisplay()
    '
    Public Sub EnableUUTProbeDisplay()
        Try
            ' gEnableUUTDisplay must be set before this is called. Enabling also clears the UUT
            ' minus STD delta labels, because they depend on the UUT reading.
            If gEnableUUTDisplay = True Then
                Me.tbUUTBusyScreen.Visible = True
                Me.gbxProbe2.Enabled = True
                Me.gbxStatProbe2.Enabled = True
                Me.tbLogFile1.Text = cNA
                Me.tbSNProbe2.Text = "S/N:"
                Me.tbTempProbe2.Text = ""
                Me.LedProbe2.Visible = True
                '
                Me.lbMax2Both.Text = "MAX: N/A"
                Me.lbAvg2Both.Text = "AVG: N/A"
                Me.lbMin2Both.Text = "MIN: N/A"
                Me.lbDelta2Both.Text = "DELTA: N/A"
                '
                Me.lbDeltaUUTSTDBoth.Text = "DELTA: N/A"
                Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: N/A"
                '
                Me.lbMax2BothLD.Text = "MAX: N/A"
                Me.lbAvg2BothLD.Text = "AVG: N/A"
                Me.lbMin2BothLD.Text = "MIN: N/A"
                Me.lbDelta2BothLD.Text = "DELTA: N/A"

                '
                gCurrentIndex2 = 0
            Else
                If Me.swEnableLogFileProbe1.Value = True Then  'if logging is enabled then turn off
                    Call CloseProbeLogFile()
                    Me.swEnableLogFileProbe1.Value = False
                End If
                Me.gbxProbe2.Enabled = False
                Me.gbxStatProbe2.Enabled = False
                Me.LedProbe2.Visible = False
            End If
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: EnableUUTProbeDisplay" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'EnableUUTProbeDisplay()
    '
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Try
            Call frmAboutBox.ShowDialog()
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: AboutToolStripMenuItem_Click" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'End sub AboutToolStripMenuItem_Click()
    '
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            '
            Call CloseProbeLogFile()
            ' Stopping the timer first keeps its Tick from firing while the form is closing.
            If TimerProbes.Enabled = True Then TimerProbes.Enabled = False
            '
            Me.Close()
            End
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: ExitToolStripMenuItem_Click" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub 'End sub ExitToolStripMenuItem_Click()
    '
    ''' <summary>
    ''' Marks the chosen menu item as the page shown: Cyan for it, SlateGray for the others.
    ''' </summary>
    Private Sub MarkSelectedMenuItem(ByVal MySelected As ToolStripMenuItem)
        For Each MyItem As ToolStripMenuItem In New ToolStripMenuItem() {Me.FindProbesToolStripMenuItem, Me.LiveDataToolStripMenuItem, _
                Me.TrendsStatisticsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.LogFileToolStripMenuItem, Me.AlarmsToolStripMenuItem}
            MyItem.BackColor = If(MyItem Is MySelected, Color.Cyan, Color.SlateGray)
        Next
    End Sub
    '
    Private Sub FindProbesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindProbesToolStripMenuItem.Click
        Try
            Call StartIRTDAutoSearch()
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: FindProbesToolStripMenuItem_Click" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub
    '
    Private Sub ShowMenuPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiveDataToolStripMenuItem.Click, _
            TrendsStatisticsToolStripMenuItem.Click, AlarmsToolStripMenuItem.Click, LogFileToolStripMenuItem.Click
        Try
            Select Case DirectCast(sender, ToolStripMenuItem).Name
                Case "LiveDataToolStripMenuItem"
                    Call SelectMyTabPage(Me.tcMain, "tpLiveData", Me.tbTabHide)
                Case "TrendsStatisticsToolStripMenuItem"
                    Call SelectMyTabPage(Me.tcMain, "tpTrendsStats", Me.tbTabHide)
                Case "AlarmsToolStripMenuItem"
                    Call SelectMyTabPage(Me.tcMain, "tpAlarms", Me.tbTabHide)
                Case "LogFileToolStripMenuItem"
                    Call SelectMyTabPage(Me.tcMain, "tpLogFile", Me.tbTabHide)
            End Select
            Call MarkSelectedMenuItem(DirectCast(sender, ToolStripMenuItem))
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: ShowMenuPage" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub
    '
    ''' <summary>
    ''' The limit-alarm LEDs on the Live Data and Trends pages open the Alarms page.
    ''' </summary>
    Private Sub ledLimitAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ledLimitAlarmLD.Click, ledLimitAlarmTS.Click
        Call ShowMenuPage(Me.AlarmsToolStripMenuItem, e)
    End Sub
    '
    ''' <summary>
    ''' Settings, Standard IRTD or UUT IRTD: stops the timer's reading and reads every parameter of that
    ''' probe on the Parameters page. Refresh reads gUseProbeAddress again.
    ''' </summary>
    Private Sub ReadProbeParametersMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardIRTDToolStripMenuItem.Click, UUTIRTDToolStripMenuItem.Click
        Try
            TimerProbes.Enabled = False
            If sender Is Me.StandardIRTDToolStripMenuItem Then
                gUseProbeAddress = gProbe1StdAddr
            Else
                gUseProbeAddress = gProbe2UUTAddr
            End If
            Call SelectMyTabPage(Me.tcMain, "tpParameters", Me.tbTabHide)
            Call MarkSelectedMenuItem(Me.SettingsToolStripMenuItem)
            Call AutoDetectIRTDProbeAndReadDisplayParameters(gUseProbeAddress)
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: ReadProbeParametersMenu" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub
    '
    Private Sub DataLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataLogFileToolStripMenuItem.Click
        Try
            Call ValidateDataLogFileIntegrity()
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: DataLogFileToolStripMenuItem_Click" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub
    '
    ''' <summary>
    ''' The read-only display boxes hide the text caret whenever one takes focus.
    ''' </summary>
    Private Sub DisableCursor(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbDeltaLiveDataPage1.GotFocus, tbAddr1.GotFocus, tbAddr2.GotFocus, _
            tbCalDateProbe1.GotFocus, tbCalDateProbe2.GotFocus, tbParamDesc.GotFocus, tbPrb1Units.GotFocus, tbPrb2Units.GotFocus, tbSNProbe1.GotFocus, _
            tbSNProbe2.GotFocus, tbSTDBusyScreen.GotFocus, tbSTDHeader.GotFocus, tbSTDInvalidRdg.GotFocus, tbScaleProbe1.GotFocus, tbScaleProbe2.GotFocus, _
            tbTabHide.GotFocus, tbTempProbe1.GotFocus, tbTempProbe2.GotFocus, tbUUTBusyScreen.GotFocus, tbUUTHeader.GotFocus, tbUUTInvalidRdg.GotFocus, _
            tbUserLabelProbe1.GotFocus, tbUserLabelProbe2.GotFocus
        Try
            Call HideCaret(CType(sender, TextBox).Handle)
        Catch exc As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                           & "frmMainDisplay.vb, " & "Procedure: DisableCursor" & vbCrLf _
                           & "Err message: " & exc.Message.ToString, exc.GetType.ToString)
        End Try
    End Sub
#End Region
#Region " Shared GetUserLabelProbe1, GetUserLabelProbe2, GetCalDateProbe1, GetCalDateProbe2, GetScaleProbe1, GetScaleProbe2  "
    ''' <summary>
    ''' A reader reply of "Error" and any exception both become "ERR", so callers need to check only
    ''' one failure value. The other five Get functions below follow the same rule.
    ''' </summary>
    Public Function GetUserLabelProbe1() As String
        Dim ProbeResponse As String = ""
        
        Try
            ProbeResponse = ReadIrtdProbeUserLabel(gProbe1StdAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetUserLabelProbe1 = ProbeResponse
        Catch ex As Exception
            GetUserLabelProbe1 = "ERR"
        End Try
    End Function 'End function GetUserLabelProbe1()
    '
    Public Function GetUserLabelProbe2() As String
        Dim ProbeResponse As String = ""
        
        Try
            ProbeResponse = ReadIrtdProbeUserLabel(gProbe2UUTAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetUserLabelProbe2 = ProbeResponse
        Catch ex As Exception
            GetUserLabelProbe2 = "ERR"
        End Try
    End Function 'End function GetUserLabelProbe2()
    '
    Public Function GetCalDateProbe1() As String
        Dim ProbeResponse As String = ""
        Try
            ProbeResponse = ReadIrtdProbeCalDate(gProbe1StdAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetCalDateProbe1 = ProbeResponse
        Catch ex As Exception
            GetCalDateProbe1 = "ERR"
        End Try
    End Function 'End Function GetCalDateProbe1()
    '
    Public Function GetCalDateProbe2() As String
        Dim ProbeResponse As String = ""
        
        Try
            ProbeResponse = ReadIrtdProbeCalDate(gProbe2UUTAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetCalDateProbe2 = ProbeResponse
        Catch ex As Exception
            GetCalDateProbe2 = "ERR"
        End Try
    End Function 'End function GetCalDateProbe2()
    '
    Public Function GetScaleProbe1() As String
        Dim ProbeResponse As String = ""
        
        Try
            ProbeResponse = ReadIrtdProbeScale(gProbe1StdAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetScaleProbe1 = ProbeResponse
        Catch ex As Exception
            GetScaleProbe1 = "ERR"
        End Try
    End Function 'End function GetScaleProbe1()
    '
    Public Function GetScaleProbe2() As String
        Dim ProbeResponse As String = ""
        
        Try
            ProbeResponse = ReadIrtdProbeScale(gProbe2UUTAddr)
            If ProbeResponse = "Error" Then ProbeResponse = "ERR"
            
            GetScaleProbe2 = ProbeResponse
        Catch ex As Exception
            GetScaleProbe2 = "ERR"
        End Try
    End Function 'EndFunction GetScaleProbe2()
#End Region
End Class

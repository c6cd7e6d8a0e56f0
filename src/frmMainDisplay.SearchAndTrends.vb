Imports System.IO
Imports System.Threading
Imports NationalInstruments.UI
Imports System.Threading.Timer


Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

#Region " CODE TO AUTO DETECT AND UPDATE SCREEN AFTER IRTDs ARE CONNECTED"

    ''' <summary>
    ''' Returns the label read at the STD probe address. It returns "ERR" both when the reader gives
    ''' "Error" and when it throws, so callers test a single marker.
    ''' </summary>
    Public Function GetSerialNumberProbe1() As String
        'What this function does is read the Serial Number or Serial of equivalent of the connected IRTD

        Dim IrtdIdString As String = ""

        Try
            'This subroutine will be used along with the ReadIrtdProbeLabel.
            'This routine will actually extract the serial number or serial of equivalent and will assign it to the probes label
            IrtdIdString = ReadIrtdProbeLabel(gProbe1StdAddr)
            If IrtdIdString = "Error" Then
                IrtdIdString = "ERR"
            End If
            Return IrtdIdString

        Catch ex As Exception
            Return "ERR"

        End Try

    End Function

    ''' <summary>
    ''' Same as GetSerialNumberProbe1, but reads the UUT probe address.
    ''' </summary>
    Public Function GetSerialNumberProbe2() As String
        'What this function does is read the Serial Number or Serial of equivalent of the connected IRTD

        Dim IrtdIdString As String = ""

        Try
            'This subroutine will be used along with the ReadIrtdProbeLabel.
            'This routine will actually extract the serial number or serial of equivalent and will assign it to the probes label
            IrtdIdString = ReadIrtdProbeLabel(gProbe2UUTAddr)
            If IrtdIdString = "Error" Then
                IrtdIdString = "ERR"
            End If
            Return IrtdIdString

        Catch ex As Exception
            Return "ERR"

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the display after a probe search. IRTD 1 must be the STD probe and IRTD 2 the UUT
    ''' probe. The timer is restarted only when at least one probe is found and no step throws.
    ''' </summary>
    Public Sub AutoSearchForIrtds()
        Try
            'What this subroutine does is it searches for the GPIB devices connected the computer. Among the GPIB devices connected it will look for IRTDs.  Once it finds
            'And IRTD it will show the IRTD serial number on the appropriate box marked "IRTD 1"

            'IRTD 1 must be the STD probe.
            'IRTD 2 must be the UUT probe.

            'Close the probes data log file to avoid making duplicate entries when the user does an autosearch.
            CloseProbeLogFile()
            'Disable the Timer so it won't read the probes while the probes are being autosearched.
            TimerProbes.Enabled = False
            Close_TempProbe_SerialPort()

            ' ShowDialog below is modal but still pumps messages, so a running timer would tick
            ' while the search dialog is open. The timer is disabled above for this reason.
            InitializeDisplay()
            'Do an autosearch for probes and then have the program automatically assign them to available graphs and labels.
            frmAutoDetectIrtd.ShowDialog()

            'The Call to enable the probes label must be done for each probe that was found by the autodetect probes routine.
            If gEnableStdDisplay = True Then
                ' gEnableStdDisplay and gEnableUUTDisplay are read only after the search dialog
                ' has closed.
                EnableStdProbeDisplay()
            End If

            If gEnableUUTDisplay = True Then
                EnableUUTProbeDisplay()
            End If

            ' The delta box, delta trend, delta cursor and delta alarm switch need both probes.
            ' With one probe, only that probe's controls are enabled and shown.
            If gEnableStdDisplay = True And gEnableUUTDisplay = True Then
                lbDeltaLiveDataPage1.Enabled = True
                swShowSTD.Enabled = True
                swShowUUT.Enabled = True
                swShowDelta.Enabled = True
                swShowSTD.Value = True
                swShowUUT.Value = True
                swShowDelta.Value = True
                swSTDCursor.Enabled = True
                swUUTCursor.Enabled = True
                swDeltaCursor.Enabled = True
                swSTDAED.Enabled = True
                swUUTAED.Enabled = True
                swDELTAAED.Enabled = True

            ElseIf gEnableStdDisplay = True And gEnableUUTDisplay = False Then
                lbDeltaLiveDataPage1.Enabled = False
                swShowSTD.Enabled = True
                swShowUUT.Enabled = False
                swShowDelta.Enabled = False
                swShowSTD.Value = True
                swShowUUT.Value = False
                swShowDelta.Value = False
                swSTDCursor.Enabled = True
                swUUTCursor.Enabled = False
                swDeltaCursor.Enabled = False
                swSTDAED.Enabled = True
                swUUTAED.Enabled = False
                swDELTAAED.Enabled = False

            ElseIf gEnableStdDisplay = False And gEnableUUTDisplay = True Then
                lbDeltaLiveDataPage1.Enabled = False
                swShowSTD.Enabled = False
                swShowUUT.Enabled = True
                swShowDelta.Enabled = False
                swShowSTD.Value = False
                swShowUUT.Value = True
                swShowDelta.Value = False
                swSTDCursor.Enabled = False
                swUUTCursor.Enabled = True
                swDeltaCursor.Enabled = False
                swSTDAED.Enabled = False
                swUUTAED.Enabled = True
                swDELTAAED.Enabled = False

            ElseIf gEnableStdDisplay = False And gEnableUUTDisplay = False Then
                swSTDCursor.Enabled = False
                swUUTCursor.Enabled = False
                swDeltaCursor.Enabled = False
                swSTDAED.Enabled = False
                swUUTAED.Enabled = False
                swDELTAAED.Enabled = False
                ' With no probe found the method leaves here. The timer stays disabled, the alarm
                ' list is not cleared and the axis digits are not reformatted.
                Exit Sub
            End If

            'Set the time between probe readings (in milliseconds).
            TimerProbes.Interval = gIrtdRefreshRate


            'Enable the Timer to start reading the temperature probes.
            TimerProbes.Enabled = True

            'Clear the alarm list and counter.
            ResetAlarmListAndCounter()

            'Format the trend chart scale divisions to the appropriate number of digits.
            FormatTrendChartYaxesDigits()

        Catch ex As Exception
            ' An error at any step after the timer was disabled lands here and leaves the timer
            ' disabled.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: AutoSearchForIrtds" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

#End Region

#Region " TEMPERATURE UNIT SYSTEMS SELECTION ROUTINES "

    Private Sub SelectUnits(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swDegC.Click, swDegF.Click, swKelvin.Click, swOhms.Click

        ' The temperature units selection switches are set in the following priority DegF, DegC, Kelvin, and Ohms.
        Dim tempSwitch As NationalInstruments.UI.WindowsForms.Switch = CType(sender, NationalInstruments.UI.WindowsForms.Switch)
        Try
            ' The case labels must match the designer names of the switches. A switch whose name
            ' matches no case selects nothing, yet the trends, statistics and alarms below are
            ' still reset.
            Select Case tempSwitch.Name
                Case "swDegC" 'Convert the probe readings to °Celsius.
                    ' Only a switch that reads False here becomes the active unit. One already on
                    ' jumps to SkipDisplayReset, so clicking the current unit keeps the trends,
                    ' statistics and alarms.
                    If swDegC.Value = False Then
                        swDegC.Value = True
                        swKelvin.Value = False
                        swOhms.Value = False
                        swDegF.Value = False
                        lbAlarmUnits.Text = "(°C)"

                        ' It does not make sense to use any engineering representation units.
                        If True Then
                            ' Temperatures in °C, °F and K use three decimals on all three plots.
                            CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")

                        End If
                    Else
                        GoTo SkipDisplayReset
                    End If

                Case "swDegF" 'Convert the probe readings to °Fahrenheit.
                    If swDegF.Value = False Then
                        swDegF.Value = True
                        swDegC.Value = False
                        swOhms.Value = False
                        swKelvin.Value = False
                        lbAlarmUnits.Text = "(°F)"

                        ' It does not make sense to use any engineering representation units.
                        If True Then
                            CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                        End If
                    Else
                        GoTo SkipDisplayReset
                    End If

                Case "swKelvin" 'Convert the probe readings to Kelvin.
                    If swKelvin.Value = False Then
                        swKelvin.Value = True
                        swDegF.Value = False
                        swDegC.Value = False
                        swOhms.Value = False
                        lbAlarmUnits.Text = "(K)"

                        ' It does not make sense to use any engineering representation units.
                        If True Then
                            CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                            CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")

                        End If
                    Else
                        GoTo SkipDisplayReset
                    End If

                Case "swOhms" 'Show the probe reading in Ohms.
                    If swOhms.Value = False Then
                        swOhms.Value = True
                        swDegF.Value = False
                        swDegC.Value = False
                        swKelvin.Value = False
                        lbAlarmUnits.Text = "(Ohms)"
                        ' It does not make sense to use any engineering representation units.
                        If True Then
                            ' Ohms use four decimals on every plot, the delta plot included.
                            CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
                            CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
                            CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
                        End If
                    Else
                        GoTo SkipDisplayReset
                    End If
            End Select

            'Whenever the units are changed we need to reset all the trends, statistics, and the alarm list.
            ResetTrendsAndStats("ResetAll")
            ResetAllAlarmConditions()

' Reached only by the GoTo lines above, when the clicked unit was already selected, so nothing is
' reset.
SkipDisplayReset:

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: SelectUnits" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the alarm units label and the Y axis digits from whichever unit switch is on,
    ''' without resetting trends. The formats here must stay in step with those in SelectUnits.
    ''' </summary>
    Public Sub FormatTrendChartYaxesDigits()
        Try
            ' Each unit is tested by its own If, so if more than one switch were on, the last one
            ' tested (Ohms) would decide the label and formats. SelectUnits keeps exactly one
            ' switch on.
            If swDegC.Value = True Then
                lbAlarmUnits.Text = "(°C)"
                CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
            End If

            If swDegF.Value = True Then
                lbAlarmUnits.Text = "(°F)"
                CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")

            End If

            If swKelvin.Value = True Then
                lbAlarmUnits.Text = "(K)"
                CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
                CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.000")
            End If

            If swOhms.Value = True Then
                lbAlarmUnits.Text = "(Ohms)"
                CType(ScatterPlotBothSTD.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
                CType(ScatterPlotBothUUT.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
                CType(ScatterPlotDelta.YAxis.MajorDivisions, ScaleLabeledDivisions).LabelFormat = New FormatString(FormatStringMode.Numeric, "0.0000")
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: FormatTrendChartYaxesDigits" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The search starts from Shown rather than Load, so the main form is already on screen when it
    ''' begins.
    ''' </summary>
    Private Sub frmMainDisplay_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try

            StartIRTDAutoSearch()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: frmMainDisplay_Shown" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

#Region " TREND CHART DISPLAY ROUTINES "

    Private Sub swShowSTD_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swShowSTD.StateChanged
        Try
            If swShowSTD.Value = True Then
                ScatterPlotBothSTD.Visible = True
            Else
                ScatterPlotBothSTD.Visible = False
            End If
            ' The axes are updated after each plot's visibility changes, so an axis with no
            ' visible plot is hidden.
            ShowHideYAxes()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: swShowSTD_StateChanged" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub swShowUUT_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swShowUUT.StateChanged
        Try
            If swShowUUT.Value = True Then
                ScatterPlotBothUUT.Visible = True
            Else
                ScatterPlotBothUUT.Visible = False
            End If
            ShowHideYAxes()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: swShowUUT_StateChanged" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub swShowDelta_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swShowDelta.StateChanged
        Try
            If swShowDelta.Value = True Then
                ScatterPlotDelta.Visible = True
            Else
                ScatterPlotDelta.Visible = False
            End If
            ShowHideYAxes()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: swShowDelta_StateChanged" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Axis 0 is hidden only when both the STD and UUT trends are off. Axis 1 follows the delta
    ''' switch alone. The indexes must match the order of the axes on ScatterGraphBoth.
    ''' </summary>
    Public Sub ShowHideYAxes()
        Try
            'Hide the temperature axis when neither the STD nor the UUT trend is shown.
            If swShowSTD.Value = False And swShowUUT.Value = False Then
                ScatterGraphBoth.YAxes(0).Visible = False
            Else
                ScatterGraphBoth.YAxes(0).Visible = True
            End If

            'Hide the delta axis when the delta trend is not shown.
            If swShowDelta.Value = False Then
                ScatterGraphBoth.YAxes(1).Visible = False
            Else
                ScatterGraphBoth.YAxes(1).Visible = True
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: ShowHideYAxes" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Any option string other than the four cases does nothing. gCurrentIndex1 goes with the STD
    ''' trend and gCurrentIndex2 with the UUT trend. The delta case clears no index.
    ''' </summary>
    Public Sub ResetTrendsAndStats(ByVal ResetOption As String)
        Try
            Select Case ResetOption
                Case "ResetAll"
                    ScatterPlotBothSTD.ClearData()
                    ScatterPlotBothUUT.ClearData()
                    ScatterPlotDelta.ClearData()
                    ResetStatisticLabels("ResetAll")
                    gCurrentIndex1 = 0
                    gCurrentIndex2 = 0

                Case "ResetSTD"
                    ScatterPlotBothSTD.ClearData()
                    ResetStatisticLabels("ResetSTD")
                    gCurrentIndex1 = 0

                Case "ResetUUT"
                    ScatterPlotBothUUT.ClearData()
                    ResetStatisticLabels("ResetUUT")
                    gCurrentIndex2 = 0

                Case "ResetDelta"
                    ScatterPlotDelta.ClearData()
                    ResetStatisticLabels("ResetDelta")
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: ResetTrendsAndStats" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub SlideTrendTimeBoth_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles SlideTrendTimeBoth.AfterChangeValue
        Try
            ' For example, a slide value of 2 gives "2 hrs. (120 mins.)" and 1.5 gives "1.5 hrs.
            ' (90 mins.)".
            SlideTrendTimeBoth.Caption = "Auto Reset Trends Every " & SlideTrendTimeBoth.Value.ToString() & " hrs. (" & SlideTrendTimeBoth.Value * 60 & " mins.)"
            ' This handler changes the plot history capacity only and does not call
            ' ResetTrendsAndStats. The three plots get the count shown in tbPointsBoth, read back
            ' with CInt, so they always share one capacity.
            tbPointsBoth.Text = CalcNumberOfPlottingPoints(SlideTrendTimeBoth.Value).ToString()
            ScatterPlotBothSTD.HistoryCapacity = CInt(tbPointsBoth.Text)
            ScatterPlotBothUUT.HistoryCapacity = CInt(tbPointsBoth.Text)
            ScatterPlotDelta.HistoryCapacity = CInt(tbPointsBoth.Text)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: SlideTrendTimeBoth_AfterChangeValue" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' There is no check on the switch value, so every StateChanged event clears trends, statistics
    ''' and alarms.
    ''' </summary>
    Private Sub swReset_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swReset.StateChanged, swResetLD.StateChanged
        Try
            ResetTrendsAndStats("ResetAll")
            ResetAllAlarmConditions()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: swReset_StateChanged" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub sldSampleRate_AfterChangeValue(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles sldSampleRate.AfterChangeValue
        Try
            'Only the listed sample rates are allowed, any other value goes back to the previous one.
            Select Case sldSampleRate.Value
                Case 5, 10, 15, 20, 30, 60
                    sldSampleRate.Value = e.NewValue
                Case Else
                    sldSampleRate.Value = e.OldValue
            End Select
            ' Trends and statistics are cleared in both branches, even when the value was put
            ' back. Alarms are not reset here, unlike in SelectUnits and swReset_StateChanged.
            ResetTrendsAndStats("ResetAll")

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: sldSampleRate_AfterChangeValue" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub butCopyChartToClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCopyChartToClipboard.Click
        Try
            ' The clipboard keeps the image, so it is not disposed here.
            Dim ChartImage As New Bitmap(ScatterGraphBoth.Width, ScatterGraphBoth.Height)
            ScatterGraphBoth.DrawToBitmap(ChartImage, New Rectangle(0, 0, ChartImage.Width, ChartImage.Height))
            Clipboard.SetImage(ChartImage)
            tslStatus.Text = "Trend chart copied to the clipboard"

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: butCopyChartToClipboard_Click" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

#End Region

#Region " DATA CURSOR ROUTINES "

    ''' <summary>
    ''' The data cursor shows while swCursorCtrl is on and one of the plot switches has put it on a plot.
    ''' </summary>
    Private Sub swCursorCtrl_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swCursorCtrl.StateChanged
        Try
            dataCursor.Visible = swCursorCtrl.Value And Not dataCursor.Plot Is Nothing

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: swCursorCtrl_StateChanged" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cursor on the plot of the clicked switch, one plot at a time, at its newest point.
    ''' </summary>
    Private Sub SelectCursorPlot(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swSTDCursor.Click, swUUTCursor.Click, swDeltaCursor.Click
        Dim swClicked As NationalInstruments.UI.WindowsForms.Switch = DirectCast(sender, NationalInstruments.UI.WindowsForms.Switch)
        Try
            Dim CursorOn As Boolean = swClicked.Value
            swSTDCursor.Value = CursorOn And swClicked Is swSTDCursor
            swUUTCursor.Value = CursorOn And swClicked Is swUUTCursor
            swDeltaCursor.Value = CursorOn And swClicked Is swDeltaCursor

            If swSTDCursor.Value Then
                dataCursor.Plot = ScatterPlotBothSTD
            ElseIf swUUTCursor.Value Then
                dataCursor.Plot = ScatterPlotBothUUT
            ElseIf swDeltaCursor.Value Then
                dataCursor.Plot = ScatterPlotDelta
            Else
                dataCursor.Plot = Nothing
            End If
            TrackCurrentPlotPoint()
            dataCursor.Visible = swCursorCtrl.Value And Not dataCursor.Plot Is Nothing

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: SelectCursorPlot" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' First, Previous, Next and Last move the cursor along the points of its plot.
    ''' </summary>
    Private Sub MoveDataCursor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMoveFirst.Click, butMoveBack.Click, butMoveNext.Click, butMoveLast.Click
        Try
            If dataCursor.Plot Is Nothing Then Exit Sub
            Select Case DirectCast(sender, Button).Name
                Case "butMoveFirst"
                    dataCursor.PointIndex = 0
                Case "butMoveBack"
                    dataCursor.PointIndex = dataCursor.PointIndex - 1
                Case "butMoveNext"
                    dataCursor.PointIndex = dataCursor.PointIndex + 1
                Case "butMoveLast"
                    dataCursor.PointIndex = dataCursor.Plot.HistoryCount - 1
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: MoveDataCursor" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the data cursor on the newest point of the plot that it is on.
    ''' </summary>
    Public Sub TrackCurrentPlotPoint()
        Try
            If Not dataCursor.Plot Is Nothing Then
                dataCursor.PointIndex = dataCursor.Plot.HistoryCount - 1
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay.vb, Procedure: TrackCurrentPlotPoint" & vbCrLf & "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

#End Region

End Class

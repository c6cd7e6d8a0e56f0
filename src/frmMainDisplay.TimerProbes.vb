Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Imports System.IO
Imports System.IO.Ports
Imports System.Xml.Serialization


'*****************************************************
'*Form Name: frmMainDisplay.frm
'*****************************************************
'*It represents the main control and display module for the software application
'*The font used is Microsoft Sans Serif and colors or shading of 'Ivory' and 'LightGray' respectively is used for
'*visual consistency across the main elements comprising p_body color shading
'************************************************************************************************************************************************

Partial Public Class frmMainDisplay
   Inherits System.Windows.Forms.Form

   '****************************************************************************************************************
   Private Sub TimerProbes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProbes.Tick
      'This subroutine is the main code loop once the probes are found and their roles chosen
      '****************************************************************************************************************
      Dim TP1 As String = "" 'Temp Probe1
      Dim TP2 As String = "" 'Temp Probe2
      Dim outputStr1STD As String = ""
      Dim outputStr2UUT As String = ""
      Dim outputStrDELTAUUTSTD As String = ""
      Dim cSNProbe1 As String = ""
      Dim cSNProbe2 As String = ""
      Dim cScale1 As String = ""
      Dim cScale2 As String = ""
      Dim cUserLabel1 As String = ""
      Dim cUserLabel2 As String = ""
      Dim cCalDate1 As String = ""
      Dim cCalDate2 As String = ""
      Dim formatstraxis As String = "" 'Used to format the y-axis data to four decimal places
      Dim formatstr As String = "" 'Used to format the y-axis data to four decimal places
      Dim uunit As String = "" 'Used to store the units ie: ohms, oC, oF, oK from combo box
      Dim strSTDHiLimit As String 'Standard probe high alarm limit
      Dim strSTDLoLimit As String 'Standard probe low alarm limit
      Dim strUUTHiLimit As String 'UUT probe high alarm limit
      Dim strUUTLoLimit As String 'UUT probe low alarm limit '
      Dim strDELTAHiLimit As String, strDELTALoLimit As String 'Standard probe delta high and low alarm limit
      Dim strTimeStampLogFile As String = "" 'Output time at print interval for log files and plots
      Dim dblNumOfPoints As Double 'Output points for data and plot arrays and used to store Hi/Lo/Avg temperatures
      Dim strDeltaAvgLast5Min As String = "", strDeltaAvgLast10Min As String = ""
      Dim dblTimeStampCharts As Double 'Time stamp converted for plotting on the XY charts
      Dim hi_1 As Double, av_1 As Double, lo_1 As Double, dl_1 As Double 'STD statistics
      Dim hi_2 As Double, av_2 As Double, lo_2 As Double, dl_2 As Double 'UUT statistics
      Dim dblTempProbe1 As Double, dblTempProbe2 As Double, dblDeltaUUTSTD As Double 'Values compared with alarm limits

      ' Each tick chooses units, sets the timestamp, reads and plots each enabled probe, computes
      ' the delta, updates statistics and their reset, writes a log row, then checks limits. An
      ' exception not handled inside ends the tick in the message boxes at the end; that Catch
      ' stops the timer.
      Try

         '************************************************
         'SET PLOTTING OF SELECTED UNITS OF MEASURE
         '************************************************
         If swOhms.Value = True Then
            ' Ohms show four decimals and temperatures three, so 100.12345 becomes "100.1235" in
            ' Ohms. If no unit switch is on, the format and unit stay empty and ReadIRTD receives
            ' an empty unit.
            formatstraxis = "###0.0000"
            uunit = "Ohms"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "Ohms"
            lbScalingMode.Text = "Scaling Mode" & vbCrLf & "(Ohms)"
         ElseIf swDegC.Value = True Then
            formatstraxis = "###0.000"
            uunit = "°C"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "°C"
            lbScalingMode.Text = "Scaling Mode" & vbCrLf & "(°C)"
         ElseIf swDegF.Value = True Then
            formatstraxis = "###0.000"
            uunit = "°F"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "°F"
            lbScalingMode.Text = "Scaling Mode" & vbCrLf & "(°F)"

         ElseIf swKelvin.Value = True Then
            formatstraxis = "###0.000"
            uunit = "K"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "K"
            lbScalingMode.Text = "Scaling Mode" & vbCrLf & "(" & "K" & ")"
         End If

         '******************************************************
         'GETTING VALUE FOR TIME STAMP TO PLOT ON X AXIS
         '******************************************************

         'Create timestamp for the acquisition of new data used to plot to XY plots and label if needed to log file
         gTimeStampCharts = PrecisionDateTime.Now

         ' The slider value serves as the seconds step between plotted points, and it is passed as
         ' text to the delta averages.
         dblNumOfPoints = CInt(sldSampleRate.Value) 'Acquired data array points N recorded from polled probes

         ' And binds tighter than Or, so this reads as (probe 1 at its first sample and enabled)
         ' or (probe 2 at its first sample and enabled). Either probe starting a run restarts the
         ' trend clock.
         If gCurrentIndex1 = 0 And Me.gbxProbe1.Enabled = True Or _
         gCurrentIndex2 = 0 And Me.gbxProbe2.Enabled = True Then

            gStartTrendTime = gTimeStampCharts
            gTimeStampLogFile = gStartTrendTime
            ' Both probe plots and the delta plot use this one Double X value, so their points
            ' line up per tick.
            dblTimeStampCharts = CDbl(DataConverter.Convert(gTimeStampLogFile, GetType(Double)))
            ' The start label uses 12-hour time with AM/PM.
            Me.lbStartTimeBoth.Text = "START: " & Format(gStartTrendTime, "hh:mm:ss tt")

            gEndTrendTime = gStartTrendTime
            ' Start and end are equal here, so the duration begins at zero elapsed time.
            Me.lbDurationBoth.Text = "DURATION: " & TestTimeElapsed(gStartTrendTime, gEndTrendTime)
         Else

            ' After the first sample the chart time is not read from the clock. It advances by the
            ' slider value in seconds each tick. With the slider at 2 and a start of 10:00:00, the
            ' second and third ticks plot at 10:00:02 and 10:00:04, however long each tick really
            ' took.
            gEndTrendTime = gEndTrendTime.AddSeconds(dblNumOfPoints) 'to plot on the XY chart, to plot the date and time based on user selected time format
            gTimeStampLogFile = gEndTrendTime
            dblTimeStampCharts = CDbl(DataConverter.Convert(gTimeStampLogFile, GetType(Double)))
            Me.lbDurationBoth.Text = "DURATION: " & TestTimeElapsed(gStartTrendTime, gEndTrendTime)

         End If

         'If we have to log the data and setup snapshot times, then
         'get time strings.

         tbTimeStampLogFile.Text = FormatDateTime(DataConverter.Convert(gTimeStampLogFile, GetType(DateTime)), DateFormat.ShortDate) &
                                        "_" & FormatDateTime(DataConverter.Convert(gTimeStampLogFile, GetType(DateTime)), DateFormat.LongTime)


         '******************************************************
         '******************************************************
          '************************************************
         'PROBE 1
         '************************************************
         '************************************************
         If gbxProbe1.Enabled = True Then
            ' The body runs at most once while the flag is False, because the flag is set at its
            ' end. After that, each tick only rereads the fields whose text contains "ERR".
            Do Until gSTDProbeInitialParamsRead = True
               Me.ScatterPlotBothSTD.XAxis.MajorDivisions.LabelFormat = New FormatString(FormatStringMode.DateTime, "h:mm:ss tt")
               tbAddr1.Text = "Address: " & (gProbe1StdAddr)
               ' Right keeps the last two characters, so the address shows in full only if it is
               ' at most two characters long.
               gbSTDStats.Text = "(STD)  ADDR=" & Microsoft.VisualBasic.Right(tbAddr1.Text, 2) 'Get only address number
               cSNProbe1 = GetSerialNumberProbe1()
               tbSNProbe1.Text = ("S/N: " & cSNProbe1)
               lbSerialNum1Both.Text = tbSNProbe1.Text

               cScale1 = GetScaleProbe1()
               tbScaleProbe1.Text = "Scale: " & cScale1

               ' A value other than "T" or "F" leaves the calibration date empty, and the same
               ' holds for the user label below.
               If gProbe1STDFW4 = "T" Then
                  cCalDate1 = GetCalDateProbe1()
               ElseIf gProbe1STDFW4 = "F" Then
                  cCalDate1 = cNA
               End If
               tbCalDateProbe1.Text = ("Cal Date: " & cCalDate1)

               If gProbe1STDFW4 = "T" Then
                  cUserLabel1 = GetUserLabelProbe1()
               ElseIf gProbe1STDFW4 = "F" Then
                  cUserLabel1 = cNA
               End If
               tbUserLabelProbe1.Text = "User Label: " & cUserLabel1

               ' The busy screen is hidden and the menus enabled only after the standard probe's
               ' parameters have been read once.
               tbSTDBusyScreen.Visible = False
               Me.StandardIRTDToolStripMenuItem.Enabled = True
               Me.tbctrlTrendControls.Enabled = True
               Me.AlarmsToolStripMenuItem.Enabled = True
               Me.LogFileToolStripMenuItem.Enabled = True

            gSTDProbeInitialParamsRead = True
            Loop

           ' InStr with Binary compare is case sensitive, so only an upper case "ERR" triggers the
           ' reread. The reread repeats on every tick until the shown text no longer contains it.
           If InStr(tbSNProbe1.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read S/N of Standard Probe after error
               cSNProbe1 = GetSerialNumberProbe1()
               tbSNProbe1.Text = "S/N: " & cSNProbe1
               lbSerialNum1Both.Text = tbSNProbe1.Text
            End If

           If InStr(tbScaleProbe1.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read Scale of Standard Probe after error
               cScale1 = GetScaleProbe1()
               tbScaleProbe1.Text = "Scale: " & cScale1
           End If

           If InStr(tbCalDateProbe1.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read Calibration Date of Standard Probe after error
               cCalDate1 = GetCalDateProbe1()
               tbCalDateProbe1.Text = "Cal Date: " & cCalDate1
           End If

           If InStr(tbUserLabelProbe1.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read User Label of Standard Probe after error
               cUserLabel1 = GetUserLabelProbe1()
               tbUserLabelProbe1.Text = "User Label: " & cUserLabel1
           End If
         '**********************************************************
         'DISPLAY TEMPS FOR PROBE 1 ON SCATTER AND WAVEFORM GRAPHS
         '**********************************************************

         Try
            ' Val returns 0 for text without a leading number, so a reply that does not parse
            ' shows as 0. Only an exception from the read produces the -999.999 flag.
            TP1 = Format(Val(ReadIRTD(gProbe1StdAddr, uunit)), formatstraxis)

         Catch ex As InvalidCastException
            ' The flag is compared as text in the display check, the delta and the probe 2 branch,
            ' so the literal must match "-999.999" exactly everywhere.
            TP1 = "-999.999" 'Use this as a flag to see line on graph as a "bogus plot point"

         Catch ex As Exception
            TP1 = "-999.999" 'Use this as a flag to see line on graph as a "bogus plot point"

         End Try

         If TP1 = "-999.999" Then
            tbSTDInvalidRdg.Text = "Invalid probe" & vbCrLf _
               & "reading detected!" & vbCrLf _
               & vbCrLf _
               & "Check following:" & vbCrLf _
               & "- Probe connections" & vbCrLf _
               & "- Defective power supply" & vbCrLf _
               & "- Two probes connected" & vbCrLf _
               & "    having same address" & vbCrLf _
               & "- Missing or failed" & vbCrLf _
               & "    " & gFoundComPort & " port" & vbCrLf _
               & vbCrLf _
               & "Click 'Find Probes'" & vbCrLf _
               & "menu item to" & vbCrLf _
               & "detect probes again" & vbCrLf _
               & "if necessary."
         Else
            tbSTDInvalidRdg.Text = ""
         End If

         ' The alarm check re-parses this text, so it must hold only the formatted number.
         tbTempProbe1.Text = TP1

         tbPrb1Units.Text = uunit

         ' The string reading is converted to a Double here. The flag value is therefore plotted
         ' as a real point and also feeds the min, max and average below.
         ScatterPlotBothSTD.PlotXYAppend(dblTimeStampCharts, TP1)

         If swTrackPlotPoint.Value = True And swCursorCtrl.Value = True And _
            (swSTDCursor.Value = True Or swUUTCursor.Value = True Or swDeltaCursor.Value = True) Then
            TrackCurrentPlotPoint()

         End If

         ' Once nonzero, later ticks take the time-advance branch instead of restarting the trend
         ' clock.
         gCurrentIndex1 += 1
         LedProbe1.Value = True
         ' This delay runs inside the tick for each enabled probe, adding to the time each tick
         ' takes.
         MyDelay(50)
         LedProbe1.Value = False

      End If
         '************************************************
         'PROBE 2
         '************************************************
         '************************************************

         If swOhms.Value = True Then
            formatstr = "###0.0000"
            uunit = "Ohms"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "Ohms"
         ElseIf swDegC.Value = True Then
            formatstr = "###0.000"
            uunit = "°C"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "°C"
         ElseIf swDegF.Value = True Then
            formatstr = "###0.000"
            uunit = "°F"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "°F"
         ElseIf swKelvin.Value = True Then
            formatstr = "###0.000"
            uunit = "K"
            ScatterGraphBoth.YAxes.Item(0).Caption() = "K"
         End If

         If gbxProbe2.Enabled = True Then
            ' Same one-time read as the standard probe; later ticks only reread fields showing
            ' "ERR".
            Do Until gUUTProbeInitialParamsRead = True
            Me.ScatterPlotBothUUT.XAxis.MajorDivisions.LabelFormat = New FormatString(FormatStringMode.DateTime, "h:mm:ss tt")
               tbAddr2.Text = "Address: " & (gProbe2UUTAddr)
               gbUUTStats.Text = "(UUT)  ADDR=" & Microsoft.VisualBasic.Right(tbAddr2.Text, 2) 'Get only address number
               cSNProbe2 = GetSerialNumberProbe2()
               tbSNProbe2.Text = "S/N: " & cSNProbe2
               lbSerialNum2Both.Text = tbSNProbe2.Text

               cScale2 = (GetScaleProbe2())
               tbScaleProbe2.Text = "Scale: " & cScale2

               If gProbe2UUTFW4 = "T" Then
                  cCalDate2 = GetCalDateProbe2()
               ElseIf gProbe2UUTFW4 = "F" Then
                  cCalDate2 = cNA
               End If
               tbCalDateProbe2.Text = "Cal Date: " & cCalDate2

               If gProbe2UUTFW4 = "T" Then
                  cUserLabel2 = GetUserLabelProbe2()
               ElseIf gProbe2UUTFW4 = "F" Then
                  cUserLabel2 = cNA
               End If
               tbUserLabelProbe2.Text = "User Label: " & cUserLabel2

               tbUUTBusyScreen.Visible = False
               Me.UUTIRTDToolStripMenuItem.Enabled = True
               Me.tbctrlTrendControls.Enabled = True
               Me.AlarmsToolStripMenuItem.Enabled = True
               Me.LogFileToolStripMenuItem.Enabled = True


            gUUTProbeInitialParamsRead = True
            Loop

           If InStr(tbSNProbe2.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read S/N of UUT Probe after error
               cSNProbe2 = GetSerialNumberProbe2()
               tbSNProbe2.Text = "S/N: " & cSNProbe2
               lbSerialNum2Both.Text = tbSNProbe2.Text

            End If

           If InStr(tbScaleProbe2.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read Scale of UUT Probe after error
               cScale2 = GetScaleProbe2()
               tbScaleProbe2.Text = "Scale: " & cScale2
            End If

           If InStr(tbCalDateProbe2.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read Calibration Date of UUT Probe after error
               cCalDate2 = GetCalDateProbe2()
               tbCalDateProbe2.Text = "Cal Date: " & cCalDate2
            End If

           If InStr(tbUserLabelProbe2.Text, "ERR", CompareMethod.Binary) > 0 Then
               'Re-read User Label of UUT Probe after error
               cUserLabel2 = GetUserLabelProbe2()
               tbUserLabelProbe2.Text = "User Label: " & cUserLabel2
            End If


            'Enter data input routine based on units selected, ie Ohms, oC, oF, K
            'Get and display the temperature of the probe being calibrated

            Try

               TP2 = Format(Val(ReadIRTD(gProbe2UUTAddr, uunit)), formatstr)

            Catch ex As InvalidCastException
               TP2 = "-999.999" 'Use this as a flag to see line on graph as a "bogus plot point"

            Catch ex As Exception
               TP2 = "-999.999" 'Use this as a flag to see line on graph as a "bogus plot point"

            End Try

            If TP2 = "-999.999" Then
               tbUUTInvalidRdg.Text = "Invalid probe" & vbCrLf _
                  & "reading detected!" & vbCrLf _
                  & vbCrLf _
                  & "Check following:" & vbCrLf _
                  & "- Probe connections" & vbCrLf _
                  & "- Defective power supply" & vbCrLf _
                  & "- Two probes connected" & vbCrLf _
                  & "    having same address" & vbCrLf _
                  & "- Missing or failed" & vbCrLf _
                  & "    " & gFoundComPort & " port" & vbCrLf _
                  & vbCrLf _
                  & "Click 'Find Probes'" & vbCrLf _
                  & "menu item to" & vbCrLf _
                  & "detect probes again" & vbCrLf _
                  & "if necessary."

            Else
               tbUUTInvalidRdg.Text = ""
            End If

            tbTempProbe2.Text = TP2

            tbPrb2Units.Text = uunit

            ScatterPlotBothUUT.PlotXYAppend(dblTimeStampCharts, TP2)

            If swTrackPlotPoint.Value = True And swCursorCtrl.Value = True And _
               (swSTDCursor.Value = True Or swUUTCursor.Value = True Or swDeltaCursor.Value = True) Then
               TrackCurrentPlotPoint()
            End If

            gCurrentIndex2 += 1
            LedProbe2.Value = True
            MyDelay(50)
            LedProbe2.Value = False

         End If
         '************************************************
      '************************************************
      'PROBE 1 - 2 DELTAS
      '************************************************
      '************************************************

      If gbxProbe1.Enabled = True And gbxProbe2.Enabled = True Then

         ' A flagged reading on either probe flags the delta too, rather than plotting a
         ' difference against -999.999.
         If TP1 = "-999.999" Or TP2 = "-999.999" Then
            outputStrDELTAUUTSTD = "-999.999"
         Else
            ' Both strings are converted to numbers for the subtraction, and the result uses the
            ' first probe's format. "25.123" minus "25.100" with "###0.000" gives "0.023".
            outputStrDELTAUUTSTD = Format(TP2 - TP1, formatstraxis)
         End If
         'DELTA calculation
         ScatterPlotDelta.PlotXYAppend(dblTimeStampCharts, outputStrDELTAUUTSTD)

         'NOTE: If commented out, then the Cursor will move when the next new data point is polled.  If
         'this routine is toggled on or Cursor control is set to On

         If swTrackPlotPoint.Value = True And swCursorCtrl.Value = True And _
           (swSTDCursor.Value = True Or swUUTCursor.Value = True Or swDeltaCursor.Value = True) Then
            TrackCurrentPlotPoint()
         End If

         ' The alarm section below strips the first six characters of this label to recover the
         ' delta. The "DELTA: " prefix must keep its length, with the value directly after it.
         Me.lbDeltaUUTSTDBoth.Text = "DELTA: " & outputStrDELTAUUTSTD
         Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: " & outputStrDELTAUUTSTD & " " & uunit

         'Get Last 5 minute average of DELTA
         strDeltaAvgLast5Min = GetLast5MinDeltaAverage(dblNumOfPoints.ToString, outputStrDELTAUUTSTD, False)

         'Get Last 10minute average of DELTA
         strDeltaAvgLast10Min = GetLast10MinDeltaAverage(dblNumOfPoints.ToString, outputStrDELTAUUTSTD, False)

         'Show these values also in the Live Data page as well
         Me.lbDeltaLast5Mins.Text = "(Avg. Last 5 Mins.): " & strDeltaAvgLast5Min
         Me.lbDeltaLast10Mins.Text = "(Avg. Last 10 Mins.): " & strDeltaAvgLast10Min

      Else

         ' With either probe disabled, the delta, its averages and this label show cNA. The alarm
         ' check later parses this label text with Val.
         outputStrDELTAUUTSTD = cNA
         Me.lbDeltaUUTSTDBoth.Text = "DELTA: " & outputStrDELTAUUTSTD
         Me.lbDeltaLiveDataPage1.Text = "(UUT - STD)     DELTA: " & outputStrDELTAUUTSTD
         Me.lbDeltaLast5Mins.Text = "(Avg. Last 5 Mins.): " & outputStrDELTAUUTSTD
         Me.lbDeltaLast10Mins.Text = "(Avg. Last 10 Mins.): " & outputStrDELTAUUTSTD

      End If

         '************************************************
         '************************************************
         ' Get Maximums, Minimums and Average Temps
         '************************************************
'************************************************
      'PROBE ONE BOTH GRAPHS: Calculate "max, min, avg and delta" for Probe One
      '************************************************
      '************************************************

      If (gEnableStdDisplay = True) Then 'Only perform max/min calculations if this probe is enabled
         ' Max, Min and Average throw on an empty sequence, so statistics are taken only once the
         ' plot holds at least one point.
         If ScatterPlotBothSTD.HistoryCount > 0 Then
            'Calculate "max, min, avg and delta" for Probe One
            hi_1 = ScatterPlotBothSTD.GetYData.Max
            lo_1 = ScatterPlotBothSTD.GetYData.Min
            dl_1 = hi_1 - lo_1
            av_1 = ScatterPlotBothSTD.GetYData.Average

            Me.lbMin1Both.Text = "MIN: " & Format(lo_1, formatstraxis)
            Me.lbMax1Both.Text = "MAX: " & Format(hi_1, formatstraxis)
            Me.lbAvg1Both.Text = "AVG: " & Format(av_1, formatstraxis)
            Me.lbDelta1Both.Text = "DELTA: " & Format(dl_1, formatstraxis)
            Me.lbMin1BothLD.Text = lbMin1Both.Text
            Me.lbMax1BothLD.Text = lbMax1Both.Text
            Me.lbAvg1BothLD.Text = lbAvg1Both.Text
            Me.lbDelta1BothLD.Text = lbDelta1Both.Text

         End If

         ' Statistics are shown before this check, so the tick that reaches the point count still
         ' displays the full history before it is cleared. The reset fires only when the count
         ' equals the box value exactly. Non-numeric text in tbPointsBoth makes CInt throw into
         ' the outer Catch.
         If ScatterPlotBothSTD.HistoryCount = CInt(tbPointsBoth.Text) Then 'Quick fix for resetting avg, min, max, delta statistics when plot is cleared
            ResetTrendsAndStats("ResetSTD")

            ResetAllAlarmConditions()


        End If

      End If
      '************************************************
      'PROBE TWO BOTH GRAPHS - Calculate "max, min and avg" for Probe Two
      '************************************************
         '************************************************
         If (gEnableUUTDisplay = True) Then  'Only perform max/min calculations if this probe is enabled
            If ScatterPlotBothUUT.HistoryCount > 0 Then

               'Calculate "max, min, avg and delta" for Probe Two
               hi_2 = ScatterPlotBothUUT.GetYData.Max
               lo_2 = ScatterPlotBothUUT.GetYData.Min
               dl_2 = hi_2 - lo_2
               av_2 = ScatterPlotBothUUT.GetYData.Average

               Me.lbMin2Both.Text = "MIN: " & Format(lo_2, formatstr)
               Me.lbMax2Both.Text = "MAX: " & Format(hi_2, formatstr)
               Me.lbAvg2Both.Text = "AVG: " & Format(av_2, formatstr)
               Me.lbDelta2Both.Text = "DELTA: " & Format(dl_2, formatstr)
               Me.lbMin2BothLD.Text = lbMin2Both.Text
               Me.lbMax2BothLD.Text = lbMax2Both.Text
               Me.lbAvg2BothLD.Text = lbAvg2Both.Text
               Me.lbDelta2BothLD.Text = lbDelta2Both.Text

            End If

            ' Same reset rule as the standard probe, and it also clears every alarm condition, not
            ' only the UUT ones.
            If ScatterPlotBothUUT.HistoryCount = CInt(tbPointsBoth.Text) Then 'Quick fix for resetting avg, min, max, delta statistics when plot is cleared
                  ResetTrendsAndStats("ResetUUT")
               ResetAllAlarmConditions()

            End If
         End If


         '************************************************
         'PROBE THREE BOTH GRAPHS - Reset delta statistics when the plot is cleared
         '************************************************
         '************************************************
         If (gEnableStdDisplay = True) And (gEnableUUTDisplay = True) And _
            ScatterPlotDelta.HistoryCount = CInt(tbPointsBoth.Text) Then 'Quick fix for resetting avg, min, max, delta statistics when plot is cleared
               ResetTrendsAndStats("ResetDelta")
               ResetAllAlarmConditions()

         End If

         '************************************************
         'LOG FILE ROUTINE
         '************************************************
         '************************************************
         '************************************************
         'SAMPLE PERIOD TIME STAMPS FOR LOG FILES AND THEIR HEADINGS
         '************************************************

         If swEnableLogFileProbe1.Value = True Then
            'Check for file existence before opening for output
            If gWriteProbeLogFile Is Nothing Then
               ' Leaving here also skips the limit checks below for this tick. While logging is
               ' on, alarms are evaluated only if the log writer exists.
               Exit Sub
            End If

            'Enter column headings beneath the column variable headings
            'Writing columns of data to output Data file

            If swEnableLogFileProbe1.Value = True Then
               ' The header is written only on the first logged tick; glcnt1 counts logged ticks
               ' and is not reset in this routine.
               If glcnt1 = 0 Then
                  ' The layout follows gEnableStdDisplay and gEnableUUTDisplay, not the group box
                  ' states. With both False, no header or row is written, yet glcnt1 still
                  ' advances, so a header is not written on a later tick.
                  If (gEnableStdDisplay = True) And (gEnableUUTDisplay = True) Then '
                     'Write 4 probe data and delta UUT-STD only to log file
                     gWriteProbeLogFile.WriteLine("Timestamp|STD Serial Number|STD Address|STD Reading|STD Maximum|STD Average|STD Minimum|STD Range|UUT Serial Number|UUT Address|UUT Reading|UUT Maximum|UUT Average|UUT Minimum|UUT Range|Delta (UUT-STD)|Delta (Last 5 Mins.)|Delta (Last 10 Mins.)")
                  ElseIf (gEnableStdDisplay = True) And (gEnableUUTDisplay = False) Then
                     'Write Probe One data only to log file
                     gWriteProbeLogFile.WriteLine("Timestamp|STD Serial Number|STD Address|STD Reading|STD Maximum|STD Average|STD Minimum|STD Range")
                  ElseIf (gEnableStdDisplay = False) And (gEnableUUTDisplay = True) Then
                     'Write Probe Two data only to log file
                     gWriteProbeLogFile.WriteLine("Timestamp|UUT Serial Number|UUT Address|UUT Reading|UUT Maximum|UUT Average|UUT Minimum|UUT Range")
                  End If
               End If

               'Enter data beneath the column headings by accessing the data arrays
               'Each item is separated by a "|" pipe symbol

               If (gEnableStdDisplay = True) And (gEnableUUTDisplay = True) Then '
                  'Write 4 probe data and delta UUT-STD only to log file
                  gWriteProbeLogFile.WriteLine(gTimeStampLogFile.ToString & "|" _
                                               & tbSNProbe1.Text & "|" & gProbe1StdAddr & "|" & TP1 & "|" _
                                               & Format(hi_1, formatstraxis) & "|" & Format(av_1, formatstraxis) & "|" & Format(lo_1, formatstraxis) & "|" & Format(dl_1, formatstraxis) & "|" _
                                               & tbSNProbe2.Text & "|" & gProbe2UUTAddr & "|" & TP2 & "|" _
                                               & Format(hi_2, formatstraxis) & "|" & Format(av_2, formatstraxis) & "|" & Format(lo_2, formatstraxis) & "|" & Format(dl_2, formatstraxis) & "|" _
                                               & outputStrDELTAUUTSTD & "|" & strDeltaAvgLast5Min & "|" & strDeltaAvgLast10Min _
                                               )
               ElseIf (gEnableStdDisplay = True) And (gEnableUUTDisplay = False) Then
                  'Write Probe One data only to log file
                  gWriteProbeLogFile.WriteLine(gTimeStampLogFile.ToString & "|" _
                                               & tbSNProbe1.Text & "|" & gProbe1StdAddr & "|" & TP1 & "|" _
                                               & Format(hi_1, formatstraxis) & "|" & Format(av_1, formatstraxis) & "|" & Format(lo_1, formatstraxis) & "|" & Format(dl_1, formatstraxis) _
                                               )
               ElseIf (gEnableStdDisplay = False) And (gEnableUUTDisplay = True) Then
                  'Write Probe Two data only to log file
                  gWriteProbeLogFile.WriteLine(gTimeStampLogFile.ToString & "|" _
                                               & tbSNProbe2.Text & "|" & gProbe2UUTAddr & "|" & TP2 & "|" _
                                               & Format(hi_2, formatstr) & "|" & Format(av_2, formatstr) & "|" & Format(lo_2, formatstr) & "|" & Format(dl_2, formatstr) _
                                               )
               End If

            End If

            glcnt1 += 1

         End If

         '************************************************
         'STD/UUT LIMIT CHECKING AND ALARM PROCESSING
         '************************************************
         '************************************************
         'Definitions: STD-TS, UUT-TS, DELTA-TS
         'Compare each polled probe reading to its own set of high and low limit values
         'High and low limits must be set by the user.  No action will be taken by default
         'if limits are not set.
         '************************************************
         '************************************************
         'SET LIMIT ALARM CONDIITONS IF REQUIRED
         '************************************************

         If (swSTDAED.Value = True Or swUUTAED.Value = True Or swDELTAAED.Value = True) Then

            'NEEDED INITIALIZATIONS: CONVERT ALL BACK TO FLOAT IF NEEDED

            strTimeStampLogFile = tbTimeStampLogFile.Text 'Output timestamp for notation
            ' Readings are re-parsed from the display text, so a flagged reading is compared as
            ' -999.999 like any other value.
            dblTempProbe1 = Val(tbTempProbe1.Text)
            outputStr1STD = tbTempProbe1.Text
            dblTempProbe2 = Val(tbTempProbe2.Text)
            outputStr2UUT = tbTempProbe2.Text
            ' The delta is read back from the label, not from outputStrDELTAUUTSTD. Mid from
            ' position 7 drops the six characters "DELTA:" but keeps the space, so "DELTA: 0.023"
            ' gives " 0.023", which Val reads as 0.023.
            dblDeltaUUTSTD = Val(Mid(lbDeltaUUTSTDBoth.Text, 7, Len(lbDeltaUUTSTDBoth.Text) - 6))

            'GET CHECK LIMIT STRINGS FOR CURRENT PROBES AND DELTA
            strSTDHiLimit = tbSTDHILIM.Text
            ' Limits are read with Val, so an empty or non-numeric limit box counts as 0. With
            ' both limits empty, any positive reading is a high alarm and any negative one a low
            ' alarm.
            strSTDLoLimit = tbSTDLOLIM.Text
            strUUTHiLimit = tbUUTHILIM.Text
            strUUTLoLimit = tbUUTLOLIM.Text
            strDELTAHiLimit = tbDELTAHILIM.Text
            strDELTALoLimit = tbDELTALOLIM.Text

            Dim mys_1 As String 'To Get Delta UUT - STD Value for alarms
            ' mys_1 keeps the leading space, so a delta alarm entry reads like "DELTA_H1_ 0.023_"
            ' followed by the timestamp text.
            mys_1 = Mid(lbDeltaUUTSTDBoth.Text, 7, Len(lbDeltaUUTSTDBoth.Text) - 6)

            '************************************************
            'PROBE 1  HI/LO CHECK OK
            'Standard Probe One - Input data polled and stored for manipulation
            'and compare with limits.  First translate to floating point number (Double Precision)
            '************************************************
            If (swSTDAED.Value = True) Then
               'Set up STANDARD high-low  alarms with alarm color signal
               If (dblTempProbe1 < Val(strSTDHiLimit) And _
                   dblTempProbe1 > Val(strSTDLoLimit) And gPrevSTDOkAlarm = False) Then
                  ' Within limits means strictly between them; a reading equal to a limit falls
                  ' into the high or low branch below. This is the only place the high and low
                  ' flags are cleared. A repeat high or low entry is therefore logged only after
                  ' the reading comes back inside the limits.
                  gPrevSTDOkAlarm = True
                  gPrevSTDHiAlarm = False
                  gPrevSTDLoAlarm = False
                  Me.tbSTDHILIM.BackColor = Color.White
                  Me.tbSTDLOLIM.BackColor = Color.White
                  Me.lbSTDH1.Visible = False
                  Me.lbSTDL1.Visible = False

                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("STD_OK_" & outputStr1STD & "_" & strTimeStampLogFile, Color.LightGreen)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1


               End If

               'POWER SUPPLY SHUTOFF CHECK IS NEEDED IF LEFT ON OVER SUSPICIOUS TEMPERATURE

               If (dblTempProbe1 >= Val(strSTDHiLimit) And gPrevSTDHiAlarm = False) Then
                     ' The flag check logs each state once per transition instead of on every tick
                     ' while the reading stays out of range. When the sound condition passes, an
                     ' item must be selected in cbAlarmSound, or SelectedItem.ToString throws into
                     ' the outer Catch.
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound
                     gPrevSTDHiAlarm = True
                  gPrevSTDOkAlarm = False

                  If ledALMSTD.Value = False Then
                     ledALMSTD.Value = True

                  End If

                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbSTDHILIM.BackColor = Color.Salmon
                  Me.lbSTDH1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("STD_H1_" & outputStr1STD & "_" & strTimeStampLogFile, Color.Salmon)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
               ' A low entry can follow a high one without passing through OK; the high flag then
               ' stays set.
               If (dblTempProbe1 <= Val(strSTDLoLimit) And gPrevSTDLoAlarm = False) Then
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound

                     gPrevSTDLoAlarm = True
                  gPrevSTDOkAlarm = False

                  If ledALMSTD.Value = False Then
                     ledALMSTD.Value = True

                  End If

                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbSTDLOLIM.BackColor = Color.MediumTurquoise
                  Me.lbSTDL1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("STD_L1_" & outputStr1STD & "_" & strTimeStampLogFile, Color.MediumTurquoise)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
            End If

            '************************************************
            'PROBE TWO
            'Correct HI/LO limit alarm routine
            'UUT Probe Two - Input data polled and stored for manipulation
            'and compare with limits.  First translate to a float (Double Precision)
            '************************************************
            If (swUUTAED.Value = True) Then
               'Set up UUT high-low alarms with alarm color signal
               If (dblTempProbe2 < Val(strUUTHiLimit) And _
                   dblTempProbe2 > Val(strUUTLoLimit) And gPrevUUTOkAlarm = False) Then
                  ' Same transition rules as the standard probe: strict bounds for OK, and flags
                  ' cleared only here.
                  gPrevUUTOkAlarm = True
                  gPrevUUTHiAlarm = False
                  gPrevUUTLoAlarm = False
                  Me.tbUUTHILIM.BackColor = Color.White
                  Me.tbUUTLOLIM.BackColor = Color.White
                  Me.lbUUTH1.Visible = False
                  Me.lbUUTL1.Visible = False

                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("UUT_OK_" & outputStr2UUT & "_" & strTimeStampLogFile, Color.LightGreen)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If

               If (dblTempProbe2 >= Val(strUUTHiLimit) And gPrevUUTHiAlarm = False) Then
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound

                     gPrevUUTHiAlarm = True
                  gPrevUUTOkAlarm = False
                  If ledALMUUT.Value = False Then
                     ledALMUUT.Value = True

                  End If

                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbUUTHILIM.BackColor = Color.Salmon
                  Me.lbUUTH1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("UUT_H1_" & outputStr2UUT & "_" & strTimeStampLogFile, Color.Salmon)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
               If (dblTempProbe2 <= Val(strUUTLoLimit) And gPrevUUTLoAlarm = False) Then
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound

                     gPrevUUTLoAlarm = True
                  gPrevUUTOkAlarm = False
                  If ledALMUUT.Value = False Then
                     ledALMUUT.Value = True

                  End If

                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbUUTLOLIM.BackColor = Color.MediumTurquoise
                  Me.lbUUTL1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("UUT_L1_" & outputStr2UUT & "_" & strTimeStampLogFile, Color.MediumTurquoise)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
            End If

            '************************************************
            'PROBE THREE
            'Correct HI/LO limit alarm routine
            'UUT Probe Three - Input data polled and stored for manipulation
            'and compared with limits.  First translate to a float (Double Precision)
            '************************************************
            If (swDELTAAED.Value = True) Then
               'Set up UUT high-low alarms with alarm color signal
               If (dblDeltaUUTSTD < Val(strDELTAHiLimit) And _
                   dblDeltaUUTSTD > Val(strDELTALoLimit) And gPrevDeltaOkAlarm = False) Then
                  ' Same transition rules apply to the delta, which is taken from the label text.
                  gPrevDeltaOkAlarm = True
                  gPrevDeltaHiAlarm = False
                  gPrevDeltaLoAlarm = False
                  tbDELTAHILIM.BackColor = Color.White
                  Me.tbDELTALOLIM.BackColor = Color.White
                  Me.lbDeltaH1.Visible = False
                  Me.lbDeltaL1.Visible = False

                  Me.tbAlarmList.Focus()

                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("DELTA_OK_" & mys_1 & "_" & strTimeStampLogFile, Color.LightGreen)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If

               If (dblDeltaUUTSTD >= Val(strDELTAHiLimit) And gPrevDeltaHiAlarm = False) Then
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound

                     gPrevDeltaHiAlarm = True
                  gPrevDeltaOkAlarm = False
                  'Turn on DELTA ALARM LED
                  If ledALMDELTA.Value = False Then
                     ledALMDELTA.Value = True
                  End If

                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbDELTAHILIM.BackColor = Color.Salmon
                  Me.lbDeltaH1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("DELTA_H1_" & mys_1 & "_" & strTimeStampLogFile, Color.Salmon)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
               If (dblDeltaUUTSTD <= Val(strDELTALoLimit) And gPrevDeltaLoAlarm = False) Then
                     If (Not cbAlarmSound.Text = "None") Then EnabDisbAlarmSound("SoundStart", cbAlarmSound.SelectedItem.ToString) 'Play alarm sound

                     gPrevDeltaLoAlarm = True
                  gPrevDeltaOkAlarm = False
                  'Turn on DELTA ALARM LED
                  If ledALMDELTA.Value = False Then
                     ledALMDELTA.Value = True
                  End If
                  'Set both trend and data screen LEDs to cold color
                  If ledLimitAlarmTS.Value = False Then
                     ledLimitAlarmTS.Value = True
                  End If
                  If ledLimitAlarmLD.Value = False Then
                     ledLimitAlarmLD.Value = True
                  End If

                  Me.tbDELTALOLIM.BackColor = Color.MediumTurquoise
                  Me.lbDeltaL1.Visible = True
                  Me.tbAlarmList.Focus()
                  If Len(Me.tbAlarmList.Text) > 0 Then
                     Me.tbAlarmList.MoveToNextLine()
                  End If
                  Me.tbAlarmList.SetText("DELTA_L1_" & mys_1 & "_" & strTimeStampLogFile, Color.MediumTurquoise)
                  Me.tbAlarmList.ScrollToCaret2X()

                  gAlarmListCount += 1

               End If
            End If

            'gAlarmListCount keeps track of how many alarms are triggered overall
            'resets every 500 counts to prevent overflow and freeze of alarm listbox by
            'user would set up the limit checking analyzer to not be continuously signaling alarm conditions.
            If gAlarmListCount >= 500 Then
               ResetAlarmListAndCounter() 'Resets alarm listbox every 500 counts to prevent overflow and freeze of alarm listbox
            End If
         End If

   Catch ex As Exception
      ' The timer stops before the boxes, so an error that repeats on every tick shows them once.
      ' Find Probes starts the readings again.
      TimerProbes.Enabled = False
      MessageBox.Show(GetExceptionInfo(ex))
      MessageBox.Show("The following error occurred in..." & vbCrLf _
         & "frmMainDisplay.vb, Procedure: TimerProbes_Tick" & vbCrLf _
         & "Err message: " & ex.Message.ToString, ex.GetType().ToString)
   End Try
End Sub

End Class

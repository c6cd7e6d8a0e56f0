Imports VelneDor
Imports NationalInstruments.UI

Public Class TrendTests

    <Fact>
    Public Sub SelectUnits_ChangesFormatAndResetsTrends_ButNotForTheCurrentUnit()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            ' Degrees C is already on, so choosing it again must keep the plotted point.
            frm.swDegC.Value = True
            frm.ScatterPlotBothSTD.PlotXYAppend(1, 25)
            ' Choosing the current unit changes nothing. Choosing another unit sets the switches
            ' and the alarm units label, switches the Y labels to four decimals, and clears the
            ' plots because their points are in the old unit.
            FormCalls.RunHandler(frm, "SelectUnits", frm.swDegC)
            Assert.Equal(1, frm.ScatterPlotBothSTD.HistoryCount)
            FormCalls.RunHandler(frm, "SelectUnits", frm.swOhms)
            Assert.True(frm.swOhms.Value)
            Assert.False(frm.swDegC.Value)
            Assert.Equal("(Ohms)", frm.lbAlarmUnits.Text)
            Assert.Equal("0.0000", frm.ScatterPlotBothSTD.YAxis.MajorDivisions.LabelFormat.Format)
            Assert.Equal(0, frm.ScatterPlotBothSTD.HistoryCount)
        End Using
    End Sub

    <Fact>
    Public Sub CalcNumberOfPlottingPoints_IsHoursOverSampleRate_AtLeastOne()
        Using frm As New frmMainDisplay()
            frm.sldSampleRate.Value = 10
            ' At 10 seconds per reading, 1 hour gives 3600 / 10 = 360 points and 2.5 hours gives
            ' 9000 / 10 = 900. 0.001 hours is 3.6 seconds, which gives 0.36 and is raised to 1.
            Assert.Equal(360, frm.CalcNumberOfPlottingPoints(1))
            Assert.Equal(900, frm.CalcNumberOfPlottingPoints(2.5))
            Assert.Equal(1, frm.CalcNumberOfPlottingPoints(0.001))
        End Using
    End Sub

    <Fact>
    Public Sub Tick_ResetsTrendsAndStatistics_WhenThePlotsReachTheirCapacity()
        ProbeLine.OpenSession()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            gProbe1StdAddr = "01" : gProbe2UUTAddr = "02"
            gProbe1STDFW4 = "T" : gProbe2UUTFW4 = "T"
            gEnableStdDisplay = True : gEnableUUTDisplay = True
            frm.EnableStdProbeDisplay()
            frm.EnableUUTProbeDisplay()
            ' The points box and all three capacities are set to 2, so the second tick fills the
            ' plots.
            frm.tbPointsBoth.Text = "2"
            frm.ScatterPlotBothSTD.HistoryCapacity = 2
            frm.ScatterPlotBothUUT.HistoryCapacity = 2
            frm.ScatterPlotDelta.HistoryCapacity = 2
            ' The first tick adds one point to each plot and fills the statistics, so MAX is no
            ' longer N/A.
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            Assert.Equal(1, frm.ScatterPlotBothUUT.HistoryCount)
            Assert.NotEqual("MAX: N/A", frm.lbMax1Both.Text)
            ' Reaching the capacity of 2 on this tick clears all three plots and sets the
            ' statistics back to N/A.
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            Assert.Equal(0, frm.ScatterPlotBothSTD.HistoryCount)
            Assert.Equal(0, frm.ScatterPlotBothUUT.HistoryCount)
            Assert.Equal(0, frm.ScatterPlotDelta.HistoryCount)
            Assert.Equal("MAX: N/A", frm.lbMax1Both.Text)
        End Using
        Close_TempProbe_SerialPort()
    End Sub

    <Fact>
    Public Sub SampleRate_RefusesValuesOutsideTheList()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            ' 25 is not in the list of rates, so the handler puts the slider back to the old value
            ' of 10 from the event args, and the refresh stays at 10000 ms.
            frm.sldSampleRate.Value = 25
            FormCalls.RunHandler(frm, "sldSampleRate_AfterChangeValue", frm.sldSampleRate, New AfterChangeNumericValueEventArgs(10, 25))
            Assert.Equal(10, frm.sldSampleRate.Value)
            ' The refresh interval is kept in milliseconds, so 10 seconds is 10000.
            Assert.Equal(10000, gIrtdRefreshRate)
            frm.sldSampleRate.Value = 30
            FormCalls.RunHandler(frm, "sldSampleRate_AfterChangeValue", frm.sldSampleRate, New AfterChangeNumericValueEventArgs(10, 30))
            ' 30 is accepted, and the caption shows 60 / 30 = 2 readings per minute.
            Assert.Equal(30, frm.sldSampleRate.Value)
            Assert.Equal("Sample Rate 30 secs (2 rdgs/min)", frm.sldSampleRate.Caption)
        End Using
    End Sub

    <Fact>
    Public Sub DeltaAverages_FillTheirWindow_ThenSlide_AndReset()
        Using frm As New frmMainDisplay()
            ' A True third argument clears the window. Both averages start empty.
            frm.GetLast5MinDeltaAverage(60, 0, True)
            frm.GetLast10MinDeltaAverage(60, 0, True)
            For i As Integer = 1 To 4
                ' At a 60-second rate, the 5-minute window needs five samples. The first four give
                ' N/A, and the fifth gives 1.000.
                Assert.Equal(cNA, frm.GetLast5MinDeltaAverage(60, 1.0F))
            Next
            Assert.Equal(FormatNumber(1, 3), frm.GetLast5MinDeltaAverage(60, 1.0F))
            ' A new 2.0 pushes out the oldest 1.0, so the average becomes (1 + 1 + 1 + 1 + 2) / 5
            ' = 1.2.
            Assert.Equal(FormatNumber(1.2, 3), frm.GetLast5MinDeltaAverage(60, 2.0F))
            For i As Integer = 1 To 9
                ' The 10-minute window needs ten samples, so nine give N/A and the tenth gives
                ' 0.500.
                Assert.Equal(cNA, frm.GetLast10MinDeltaAverage(60, 0.5F))
            Next
            Assert.Equal(FormatNumber(0.5, 3), frm.GetLast10MinDeltaAverage(60, 0.5F))
            ' A reset returns N/A and restarts the count, so the next sample alone gives N/A
            ' again.
            Assert.Equal(cNA, frm.GetLast5MinDeltaAverage(60, 0, True))
            Assert.Equal(cNA, frm.GetLast5MinDeltaAverage(60, 1.0F))
        End Using
    End Sub

    <Fact>
    Public Sub Knob_MovesYMaxByTheFactor_AndClampsAt2000()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            ' Manual scaling is on, so the knob acts on the Y axis range.
            frm.swScalingAutoMan.Value = True
            frm.ScatterPlotBothSTD.YAxis.Range = New Range(0, 1990)
            frm.ScatterPlotBothUUT.YAxis.Range = New Range(0, 1990)
            frm.knbAdjustFactor.Value = 1
            frm.tbVal.Text = "1990"
            frm.knbIncDec.Value = 2
            ' Moving the knob from 2 to 3 is one step up, and it adds the factor of 1 to YMax:
            ' 1990 + 1 = 1991.
            frm.knbIncDec.Value = 3
            Assert.Equal(1991, frm.ScatterPlotBothSTD.YAxis.Range.Maximum)
            frm.knbAdjustFactor.Value = 10
            Using answers As New DialogAnswerer()
                ' One step of 10 from 1991 would give 2001. That is over the limit, so a box is
                ' shown and YMax and tbVal are set to 2000.
                frm.knbIncDec.Value = 4
                Assert.Contains("limit value of 2000 exceeded", answers.AllText)
            End Using
            Assert.Equal(2000, frm.ScatterPlotBothSTD.YAxis.Range.Maximum)
            Assert.Equal("2000", frm.tbVal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Knob_KeepsYMinBelowYMax_AndAboveMinus500()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            frm.swScalingAutoMan.Value = True
            ' This switch makes the knob act on YMin instead of YMax.
            frm.swAdjustYmaxYmin.Value = True
            frm.knbAdjustFactor.Value = 10
            frm.knbIncDec.Value = 2
            frm.ScatterPlotBothSTD.YAxis.Range = New Range(95, 100)
            frm.ScatterPlotBothUUT.YAxis.Range = New Range(95, 100)
            Using answers As New DialogAnswerer()
                ' A step of 10 up from 95 would pass the maximum of 100, so the minimum is set to
                ' 90, as the box says.
                frm.knbIncDec.Value = 3
                Assert.Contains("Min. limit will be set to 90", answers.AllText)
            End Using
            Assert.Equal(90, frm.ScatterPlotBothSTD.YAxis.Range.Minimum)
            frm.ScatterPlotBothSTD.YAxis.Range = New Range(-495, 100)
            Using answers As New DialogAnswerer()
                ' A step down from −495 would give −505. That is below the floor, so a box is
                ' shown and the minimum is set to −500.
                frm.knbIncDec.Value = 2
                Assert.Contains("-500", answers.AllText)
            End Using
            Assert.Equal(-500, frm.ScatterPlotBothSTD.YAxis.Range.Minimum)
        End Using
    End Sub

    <Fact>
    Public Sub DataCursor_MovesAlongItsPlot()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            For i As Integer = 1 To 3
                ' These are three UUT points, (1, 21), (2, 22) and (3, 23).
                frm.ScatterPlotBothUUT.PlotXYAppend(i, 20 + i)
            Next
            frm.swCursorCtrl.Value = True
            frm.swUUTCursor.Value = True
            ' Selecting the UUT switch attaches the cursor to the UUT plot and shows it.
            FormCalls.RunHandler(frm, "SelectCursorPlot", frm.swUUTCursor)
            Assert.Same(frm.ScatterPlotBothUUT, frm.dataCursor.Plot)
            Assert.True(frm.dataCursor.Visible)
            FormCalls.RunHandler(frm, "MoveDataCursor", frm.butMoveFirst)
            ' First, then Next, puts the cursor on index 1, whose Y is 22.
            FormCalls.RunHandler(frm, "MoveDataCursor", frm.butMoveNext)
            Assert.Equal(22, frm.dataCursor.YPosition)
            FormCalls.RunHandler(frm, "MoveDataCursor", frm.butMoveBack)
            ' Two Back presses from index 1 stop at index 0 and go no lower.
            FormCalls.RunHandler(frm, "MoveDataCursor", frm.butMoveBack)
            Assert.Equal(0, frm.dataCursor.PointIndex)
            frm.ScatterPlotBothUUT.PlotXYAppend(4, 24)
            ' Tracking moves the cursor to the newest point, (4, 24).
            frm.TrackCurrentPlotPoint()
            Assert.Equal(24, frm.dataCursor.YPosition)
        End Using
    End Sub

    <Fact>
    Public Sub CopyChart_PutsTheChartImageOnTheClipboard()
        Using frm As New frmMainDisplay()
            ' The handler puts the chart image on the clipboard and reports this in the status
            ' strip.
            FormCalls.RunHandler(frm, "butCopyChartToClipboard_Click")
            Assert.True(Clipboard.ContainsImage())
            Assert.Equal("Trend chart copied to the clipboard", frm.tslStatus.Text)
        End Using
    End Sub

End Class

Imports VelneDor

''' <summary>
''' Drives the main display form through its alarm handling. The STD limit checks run when the STD
''' alarm switch is turned on, and the probe timer tick compares the probe 1 reading with the limits
''' and appends alarm lines. Acknowledging an alarm or clearing the list resets the LEDs, the list
''' text and the global gAlarmListCount. Other tests cover the limit LED switching to the alarms tab
''' and the key filter for signed decimals.
''' </summary>
Public Class AlarmTests

    ''' <summary>
    ''' Sets both limit boxes, then turns the switch on inside the answerer's scope and returns the
    ''' text it gathered meanwhile. An empty string means no message was raised.
    ''' </summary>
    Private Shared Function TryStdLimits(ByVal frm As frmMainDisplay, ByVal hi As String, ByVal lo As String) As String
        frm.tbSTDHILIM.Text = hi
        frm.tbSTDLOLIM.Text = lo
        Using answers As New DialogAnswerer()
            frm.swSTDAED.Value = True
            Return answers.AllText
        End Using
    End Function

    <Fact>
    Public Sub ValidateAlarmLimits_RefusesEachBadLimit()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            Assert.Contains("STD H1 limit cannot be nothing", TryStdLimits(frm, "", "1"))
            ' A refused high limit is reset to 0 rather than left as it was typed.
            Assert.Equal("0", frm.tbSTDHILIM.Text)
            Assert.Contains("STD L1 limit is not a valid number", TryStdLimits(frm, "5", "x"))
            Assert.Contains("cannot be greater than 2000", TryStdLimits(frm, "2000.5", "1"))
            Assert.Contains("cannot be less than -500", TryStdLimits(frm, "10", "-500.1"))
            Assert.Contains("cannot equal STD L1", TryStdLimits(frm, "5", "5"))
            Assert.Contains("cannot be less than STD L1", TryStdLimits(frm, "10", "20"))
            Assert.False(frm.swSTDAED.Value)
            ' The bounds themselves are accepted: 2000 and -500 pass, while 2000.5 and -500.1
            ' fail.
            Assert.Equal("", TryStdLimits(frm, "2000", "-500"))
            Assert.True(frm.swSTDAED.Value)
            Assert.True(frm.tbSTDHILIM.ReadOnly)
            Assert.Equal("Alarms: ON", frm.lbAlarmsOnOffLD.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Tick_ListsEachAlarmTransitionOnce_AndALimitItselfIsAnAlarm()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            TryStdLimits(frm, "25", "20")
            frm.tbTempProbe1.Text = "22.000"
            ' Two ticks at 22.000, between 20 and 25, produce a single OK line. The later 25.000
            ' equals the high limit and already counts as H1.
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            frm.tbTempProbe1.Text = "25.000"
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            frm.tbTempProbe1.Text = "19.000"
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            ' Only the first three underscore-separated fields of each line are compared, so
            ' anything after the reading is left out.
            Assert.Equal(New String() {"STD_OK_22.000", "STD_H1_25.000", "STD_L1_19.000"}, frm.tbAlarmList.Lines.Select(Function(l) String.Join("_", l.Split("_"c).Take(3))).ToArray())
            Assert.Equal(3, gAlarmListCount)
            Assert.True(frm.ledALMSTD.Value)
            Assert.True(frm.ledLimitAlarmLD.Value)
            FormCalls.RunHandler(frm, "AckAlarm", frm.ledALMSTD)
            Assert.False(frm.ledALMSTD.Value)
            Assert.False(frm.ledLimitAlarmTS.Value)
            FormCalls.RunHandler(frm, "butClearAlarmList_Click")
            Assert.Equal("", frm.tbAlarmList.Text)
            Assert.Equal(0, gAlarmListCount)
        End Using
    End Sub

    <Fact>
    Public Sub LimitLed_OpensTheAlarmsPage()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            FormCalls.RunHandler(frm, "ledLimitAlarm_Click", frm.ledLimitAlarmTS)
            Assert.Equal("tpAlarms", frm.tcMain.SelectedTab.Name)
            Assert.Equal(Color.Cyan, frm.AlarmsToolStripMenuItem.BackColor)
            Assert.Equal(Color.SlateGray, frm.LiveDataToolStripMenuItem.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub AllowRealNumbers_TakesTheKeysOfASignedDecimal()
        For Each c As Char In "0123456789.-+" & ChrW(8)
            Assert.True(AllowRealNumbers(c), c)
        Next
        For Each c As Char In "aE ,"
            Assert.False(AllowRealNumbers(c), c)
        Next
    End Sub

End Class

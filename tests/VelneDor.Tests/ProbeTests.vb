Imports VelneDor

Public Class ProbeTests

    <Fact>
    Public Sub Search_FindsBothStandInProbesOnTheirPortAndBaud()
        ProbeLine.EnsureStarted()
        ' The remembered port is cleared so the search starts without one. It is cleared again
        ' afterwards so the found port is not carried into later tests.
        Global.VelneDor.My.MySettings.Default.LastComPortUsed = ""
        Using frm As New frmAutoDetectIrtd()
            frm.sldAddress.Value = 5
            Dim found As String = frm.FindIRTDCurrentComPortAddressAndBaudRate()
            Global.VelneDor.My.MySettings.Default.LastComPortUsed = ""
            ' The return value holds only port and baud. The details of each probe go to the text
            ' boxes and to the detected-address globals.
            Assert.Equal("Port=" & ProbeLine.Port & ",Baud=9600", found)
            Assert.Equal("Port=" & ProbeLine.Port & ",Baud=9600,Address=01,S/N=M0115,FW4=T", frm.tbProbe1Found.Text)
            Assert.Equal("Port=" & ProbeLine.Port & ",Baud=9600,Address=02,S/N=M0116,FW4=T", frm.tbProbe2Found.Text)
            Assert.Equal("01", gProbe1DetectedAddr)
            Assert.Equal("02", gProbe2DetectedAddr)

            ' With the stand-in's port out of the list and a last port that cannot be opened, the
            ' other ports are still tried at every baud rate, and the failed port is listed each time.
            File.Move(ProbeLine.Port, "/dev/irtd-test-hidden")
            ' An empty regular file named like a serial port appears in the list but cannot be
            ' opened as a port.
            File.WriteAllText("/dev/ttyUSB_ZZ", "")
            Try
                frm.sldAddress.Value = 2
                ' cNA is returned when no probe answers on any port.
                Assert.Equal(cNA, frm.FindIRTDCurrentComPortAddressAndBaudRate())
                ' Six entries means the failed port is listed once for each of the six baud rates
                ' tried.
                Assert.Equal(6, frm.tbCOMPortsFailedAutoDetect.Lines.Count(Function(l) l = "/dev/ttyUSB_ZZ"))
            Finally
                File.Delete("/dev/ttyUSB_ZZ")
                File.Move("/dev/irtd-test-hidden", ProbeLine.Port)
            End Try
        End Using
        Close_TempProbe_SerialPort()
    End Sub

    <Fact>
    Public Sub Tick_FillsLiveValuesOfBothProbesAndTheDelta()
        ProbeLine.OpenSession()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            gProbe1StdAddr = "01" : gProbe2UUTAddr = "02"
            gProbe1STDFW4 = "T" : gProbe2UUTFW4 = "T"
            gEnableStdDisplay = True : gEnableUUTDisplay = True
            frm.EnableStdProbeDisplay()
            frm.EnableUUTProbeDisplay()
            ' A single tick reads both probes, fills the live fields and the delta, and adds one
            ' point to the delta plot.
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            Assert.Equal("Address: 01", frm.tbAddr1.Text)
            Assert.Equal("S/N: M0116", frm.tbSNProbe2.Text)
            Assert.Equal("Scale: ITS-90", frm.tbScaleProbe1.Text)
            Assert.Equal("Cal Date: KUSA15-NOV-17", frm.tbCalDateProbe1.Text)
            Assert.Equal("User Label: STAND-IN", frm.tbUserLabelProbe2.Text)
            ' The reading is checked within a narrow range rather than for an exact value.
            Assert.InRange(CDbl(frm.tbTempProbe1.Text), 24.9, 25.1)
            Assert.Equal("°C", frm.tbPrb1Units.Text)
            Assert.Equal("", frm.tbSTDInvalidRdg.Text)
            Dim delta As Double = CDbl(frm.tbTempProbe2.Text) - CDbl(frm.tbTempProbe1.Text)
            ' The delta is UUT minus STD, computed from the displayed values and formatted
            ' ###0.000. For example, 25.012 − 24.998 gives 0.014.
            Assert.Equal("(UUT - STD)     DELTA: " & Format(delta, "###0.000") & " °C", frm.lbDeltaLiveDataPage1.Text)
            Assert.Equal(1, frm.ScatterPlotDelta.HistoryCount)

            ' An error that would repeat on every tick stops the timer, so its boxes come once.
            frm.TimerProbes.Enabled = True
            frm.tbPointsBoth.Text = "x"
            Using answers As New DialogAnswerer()
                FormCalls.RunHandler(frm, "TimerProbes_Tick")
                ' Exactly two boxes come from the one failing tick.
                Assert.Equal(2, answers.Messages.Count)
            End Using
            Assert.False(frm.TimerProbes.Enabled)
        End Using
        ' Closing the port lets the next OpenSession start from a closed session.
        Close_TempProbe_SerialPort()
    End Sub

End Class

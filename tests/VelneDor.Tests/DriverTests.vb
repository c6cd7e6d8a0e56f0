Imports VelneDor

''' <summary>
''' Checks the probe driver's helpers and its serial paths: the address rules, the wait for each
''' baud rate, the -999.999 and ERR results when no probe answers, the loss of a reply's first
''' character, and an open that fails. One test builds its own socat pseudo-terminal pair and
''' answers from the far end with a SerialSession, so the driver's reads meet a known reply.
''' </summary>
Public Class DriverTests

    <Fact>
    Public Sub CheckIsProbeAddressValid_TakesTwoDigitsFrom01To99()
        Assert.True(CheckIsProbeAddressValid("07"))
        Assert.True(CheckIsProbeAddressValid("99"))
        For Each bad As String In {"00", "7", "7A", "100", ""}
            Assert.False(CheckIsProbeAddressValid(bad), bad)
        Next
    End Sub

    <Fact>
    Public Sub GetWriteReadDelayForBaud_ByRate()
        ' A rate the table does not hold, such as 19200, gives a delay of 0.
        Assert.Equal(100.0F, Get_WriteReadDelayForBaud("9600"))
        Assert.Equal(500.0F, Get_WriteReadDelayForBaud("4800"))
        Assert.Equal(500.0F, Get_WriteReadDelayForBaud("0600"))
        Assert.Equal(1000.0F, Get_WriteReadDelayForBaud("300"))
        Assert.Equal(0.0F, Get_WriteReadDelayForBaud("19200"))
    End Sub

    <Fact>
    Public Sub AProbeThatDoesNotAnswer_GivesTheFlagValues()
        ProbeLine.OpenSession()
        Dim addr As String = ""
        Read_ProbeAddress("09", addr)
        Assert.Equal("-999.999", addr)
        Using frm As New frmMainDisplay()
            Assert.Equal("-999.999", frm.ReadIrtd("09", "°C"))
            gProbe1StdAddr = "09"
            Assert.Equal("ERR", frm.GetScaleProbe1())
        End Using
        Close_TempProbe_SerialPort()
    End Sub

    <Fact>
    Public Sub AReplyWithAStrayFirstCharacter_LosesThatCharacter()
        ' A second pair, whose probe end this test answers itself with a carriage return before
        ' each reply.
        Dim link As String = "/dev/ttyUSB_STRAY", probeEnd As String = "/tmp/irtd-test-stray"
        File.Delete(link) : File.Delete(probeEnd)
        Dim relay As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & link & " pty,raw,echo=0,link=" & probeEnd) With {.UseShellExecute = False})
        Try
            ' Waits up to 50 tries of 100 ms, about 5 s, for socat to create both links.
            For i As Integer = 1 To 50
                If File.Exists(link) AndAlso File.Exists(probeEnd) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Using probe As New NationalInstruments.Visa.SerialSession(probeEnd)
                Dim answer = Function(reply As String) Task.Run(Sub()
                                                                    ' Consumes six bytes of the driver's command before
                                                                    ' writing the reply, so the reply comes after the
                                                                    ' request.
                                                                    probe.RawIO.ReadString(6)
                                                                    probe.FormattedIO.Write(vbCr & reply)
                                                                End Sub)
                Close_TempProbe_SerialPort()
                Assert.Equal("NoError", OpenConfig_TempProbe_SerialPort(9600, 2000, link))
                ' The responder starts before the driver call, so it is already waiting when the
                ' command arrives.
                Dim responder As Task = answer("AD=PROBE ADDR 07")
                Dim addr As String = ""
                Read_ProbeAddress("07", addr)
                responder.Wait()
                Assert.Equal("07", addr)
                ' The label reads 16 characters, so without the first one it is too short.
                responder = answer("LB=KL25/60-M0115")
                Assert.Equal("Error", ReadIrtdProbeLabel("07"))
                responder.Wait()
            End Using
        Finally
            ' Closing the driver port before killing socat and deleting the links leaves the
            ' shared port closed even when an assertion fails.
            Close_TempProbe_SerialPort()
            relay.Kill()
            relay.WaitForExit()
            File.Delete(link) : File.Delete(probeEnd)
        End Try
    End Sub

    <Fact>
    Public Sub OpeningAPathThatIsNoPort_ReturnsERR()
        Close_TempProbe_SerialPort()
        Assert.Equal("ERR", OpenConfig_TempProbe_SerialPort(9600, 2000, "/dev/null-port"))
        Assert.Null(gSerialSesTempProbe)
    End Sub

End Class

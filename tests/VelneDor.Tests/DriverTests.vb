Imports VelneDor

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
    Public Sub OpeningAPathThatIsNoPort_ReturnsERR()
        Close_TempProbe_SerialPort()
        Assert.Equal("ERR", OpenConfig_TempProbe_SerialPort(9600, 2000, "/dev/null-port"))
        Assert.Null(gSerialSesTempProbe)
    End Sub

End Class

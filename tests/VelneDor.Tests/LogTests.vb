Imports VelneDor

Public Class LogTests

    <Fact>
    Public Sub Ticks_WriteHeaderAndRows_AndClosingWritesAHashThatMatchesOnlyTheUntouchedLog()
        ' A unique name per run keeps this log and its .hsh companion apart from those of other
        ' runs.
        Dim log As String = Path.Combine(Path.GetTempPath(), "velnedor-log-" & Guid.NewGuid().ToString("N") & ".txt")
        ProbeLine.OpenSession()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            ' Only the STD probe at address 01 is enabled, so the header carries STD columns only.
            gProbe1StdAddr = "01" : gProbe1STDFW4 = "T"
            gEnableStdDisplay = True : gEnableUUTDisplay = False
            frm.EnableStdProbeDisplay()
            gWriteProbeLogFile = New StreamWriter(log)
            glcnt1 = 0
            ' The switch is set without raising its events, so only the later change to False runs
            ' its handler.
            SwitchState.SetQuietly(frm.swEnableLogFileProbe1, True)
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            FormCalls.RunHandler(frm, "TimerProbes_Tick")
            ' Turning the switch off runs its handler, which closes and clears the writer and
            ' writes the .hsh file read below.
            frm.swEnableLogFileProbe1.Value = False
            Assert.Null(gWriteProbeLogFile)
            Assert.Equal("Log File: OFF", frm.lbLogFileOnOffTS.Text)
        End Using
        Close_TempProbe_SerialPort()
        Dim lines As String() = File.ReadAllLines(log)
        ' Three lines: the header, written once, then one row for each of the two ticks.
        Assert.Equal(3, lines.Length)
        Assert.Equal("Timestamp|STD Serial Number|STD Address|STD Reading|STD Maximum|STD Average|STD Minimum|STD Range", lines(0))
        Assert.Equal(8, lines(2).Split("|"c).Length)
        Assert.Equal("S/N: M0115", lines(2).Split("|"c)(1))

        Dim hsh As String = Path.ChangeExtension(log, ".hsh")
        Dim stored As String
        Using br As New BinaryReader(File.OpenRead(hsh))
            ' The hash file holds one length-prefixed string, as read by BinaryReader.ReadString,
            ' and it is decrypted with the same key string that was used to write it.
            stored = New clsSimple3Des("9999").DecryptData(br.ReadString())
        End Using
        Assert.Equal(hash_generator("sha256", log, Nothing), stored)
        ' Appending a single character must change the digest, so the stored hash matches only the
        ' unchanged log.
        File.AppendAllText(log, "x")
        Assert.NotEqual(hash_generator("sha256", log, Nothing), stored)
    End Sub

    <Fact>
    Public Sub HashGenerator_GivesKnownDigests()
        Dim f As String = Path.GetTempFileName()
        File.WriteAllText(f, "abc")
        ' These are the standard lowercase hex digests of the three-byte text abc.
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", hash_generator("md5", f, Nothing))
        Assert.Equal("a9993e364706816aba3e25717850c26c9cd0d89d", hash_generator("sha1", f, Nothing))
        Assert.Equal("ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad", hash_generator("sha256", f, Nothing))
        File.Delete(f)
        ' Once the file is gone, hash_generator returns an empty string instead of throwing.
        Assert.Equal("", hash_generator("sha256", f, Nothing))
    End Sub

    <Fact>
    Public Sub Simple3Des_GivesTheTextBackOnlyWithItsKey()
        Dim secret As String = New clsSimple3Des("9999").EncryptData("hash text")
        Assert.Equal("hash text", New clsSimple3Des("9999").DecryptData(secret))
        Dim other As String
        Try
            ' A wrong key either throws CryptographicException or yields other text, and both
            ' count as failure here.
            other = New clsSimple3Des("1111").DecryptData(secret)
        Catch ex As Security.Cryptography.CryptographicException
            other = Nothing
        End Try
        Assert.NotEqual("hash text", other)
    End Sub

End Class

''' <summary>
''' Checks the main form's starting state after InitializeDisplay: the live data page is selected,
''' the 5-second sample rate caption is mirrored in its label, and the trend plots hold one hour of
''' points.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub InitializeDisplay_ShowsLiveDataPageWithSampleRateCaption()
        Using frm As New VelneDor.frmMainDisplay()
            frm.InitializeDisplay()
            Assert.Equal("tpLiveData", frm.tcMain.SelectedTab.Name)
            Assert.Equal("Sample Rate 5 secs (12 rdgs/min)", frm.sldSampleRate.Caption)
            Assert.Equal("@ " & frm.sldSampleRate.Caption, frm.lbSampleRate.Text)
            ' One hour at 5 seconds per reading is 3600 / 5 = 720 points.
            Assert.Equal(CInt(3600 / 5), frm.ScatterPlotBothSTD.HistoryCapacity)
        End Using
    End Sub

End Class

' Handles changes to the sample-rate slider: sets the probe timer period, refreshes the rate
' captions and resizes the history of the three trend plots, showing any exception in a message
' box.
Option Explicit On

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    Private Sub sldSampleRate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldSampleRate.ValueChanged
        Try
            ' Slider is in whole seconds, e.g. 5 becomes 5000 ms, kept in the shared
            ' gIrtdRefreshRate.
            gIrtdRefreshRate = CInt(sldSampleRate.Value) * 1000 'convert to msec
            TimerProbes.Interval = gIrtdRefreshRate
            ' CInt rounds readings per minute, e.g. 7 s gives 60/7 = 8.57, shown as 9; a zero
            ' value makes CInt throw, which lands in the Catch.
            sldSampleRate.Caption = "Sample Rate " & sldSampleRate.Value.ToString & " secs (" & CInt(60 / CInt(sldSampleRate.Value)) & " rdgs/min)"
            lbSampleRate.Text = "@ " & sldSampleRate.Caption

            ' A trend time of zero keeps one point per plot.
            If SlideTrendTimeBoth.Value = 0 Then
                ScatterPlotBothSTD.HistoryCapacity = 1
                ScatterPlotBothUUT.HistoryCapacity = 1
                ScatterPlotDelta.HistoryCapacity = 1

                tbPointsBoth.Text = 1
            Else
                ' The point count is stored as text, then parsed back for all three plots.
                tbPointsBoth.Text = CalcNumberOfPlottingPoints(SlideTrendTimeBoth.Value).ToString
                ScatterPlotBothSTD.HistoryCapacity = CInt(tbPointsBoth.Text)
                ScatterPlotBothUUT.HistoryCapacity = CInt(tbPointsBoth.Text)
                ScatterPlotDelta.HistoryCapacity = CInt(tbPointsBoth.Text)
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: sldSampleRate_ValueChanged" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

End Class

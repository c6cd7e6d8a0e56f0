Imports VelneDor

Public Class FormTests

    <Fact>
    Public Sub AboutBox_ShowsProgramInfo()
        ' Using disposes the form after the check, so no window is left open for later tests.
        Using about As New frmAboutBox()
            about.Show()
            Assert.Equal(cProgramInfo, about.tbProgramInfo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavedColours_ComeBackAtStart_OnSTDItemsAndPlot()
        ' The current STD colour is kept so the Finally block can put the shared default settings
        ' back for the tests that follow.
        Dim saved As Color = Global.VelneDor.My.MySettings.Default.STDColor
        Try
            Global.VelneDor.My.MySettings.Default.STDColor = Color.Orange
            Global.VelneDor.My.MySettings.Default.UUTColor = Color.SpringGreen
            Using frm As New frmMainDisplay()
                ' The colours are applied by this call and not by the constructor, so it must run
                ' before the asserts. The STD colour reaches the address box and the STD trend
                ' line, and the UUT colour reaches the UUT line.
                frm.InitializeColorForSTDUUTItemsDisplayed()
                Assert.Equal(Color.Orange, frm.tbAddr1.ForeColor)
                Assert.Equal(Color.Orange, frm.ScatterPlotBothSTD.LineColor)
                Assert.Equal(Color.SpringGreen, frm.ScatterPlotBothUUT.LineColor)
            End Using
        Finally
            Global.VelneDor.My.MySettings.Default.STDColor = saved
        End Try
    End Sub

    <Fact>
    Public Sub SavedSettings_KeepTheColoursForTheNextStart()
        ' A new settings instance stands for the running program. Saving it and then loading a
        ' second instance imitates the next start.
        Dim settings As New Global.VelneDor.My.MySettings()
        Dim shown As Color = settings.STDColor
        settings.Save()
        Dim nextStart As New Global.VelneDor.My.MySettings()
        Assert.False(nextStart.STDColor.IsEmpty)
        ' Names are compared rather than whole Color values, because Color equality also compares
        ' how a colour was created, not only its channels.
        Assert.Equal(shown.Name, nextStart.STDColor.Name)
        Assert.Equal(settings.UUTColor.Name, nextStart.UUTColor.Name)
    End Sub

    <Fact>
    Public Sub DisplayBoxes_TakeFocusWithoutAnErrorBox()
        Using frm As New frmMainDisplay()
            ' Any message box raised during the handler is answered and recorded, so an empty list
            ' means the focus handler showed no error box.
            Using answers As New DialogAnswerer()
                FormCalls.RunHandler(frm, "DisableCursor", frm.tbTempProbe1)
                ' DoEvents lets queued focus and paint messages run while the answerer is still
                ' active, so a box raised by them is caught as well.
                Application.DoEvents()
                Assert.Empty(answers.Messages)
            End Using
        End Using
    End Sub

End Class

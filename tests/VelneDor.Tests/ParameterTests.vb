Imports VelneDor

Public Class ParameterTests

    <Fact>
    Public Sub ReadParameters_FillsEveryFieldLedsAndDecodedKey_ThenWriteReadsBack()
        ProbeLine.OpenSession()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            ' This detects the probe at address 01 and fills every parameter box. The firmware
            ' flag is kept as the string "True" and not as a Boolean.
            frm.AutoDetectIRTDProbeAndReadDisplayParameters("01")
            Assert.Equal("True", gProbeAtVer4orHigher)
            Assert.Equal("R0=+1.000000E+02", frm.tbR0.Text)
            Assert.Equal("XT=NONE (DEC: 0)", frm.tbXT.Text)
            ' The user label keeps its trailing spaces as reported, so the comparison includes
            ' them.
            Assert.Equal("UL=STAND-IN     ", frm.tbUL.Text)
            ' The DP box receives the key decoded from the probe's hex reply, and the write
            ' commands below reuse it.
            Assert.Equal("1234", frm.tbDP.Text)
            Assert.True(frm.ledOK.Value)
            Assert.Equal("All IRTD parameter values read and updated successfully!", frm.tslStatus.Text)
            ' Below firmware 4 the terminator is not read, so there is no terminator warning.
            Using answers As New DialogAnswerer()
                Assert.True(frm.ReadAndDisplayCurrentProbeParameters("False", "01"))
                Assert.Empty(answers.Messages)
            End Using

            ' The form's Tag names the box being edited. butWriteValue_Click uses it to choose the
            ' parameter to write and the box to refresh from the readback.
            frm.Tag = "tbFA"
            frm.tbFARAAD.Text = "07"
            ' Writes "fa07", reads FA back, and shows the result in tbFA together with a readback
            ' status.
            FormCalls.RunHandler(frm, "butWriteValue_Click")
            Assert.Equal("FA=07", frm.tbFA.Text)
            Assert.Equal("IRTD parameter: FA updated and readback: OK", frm.tslStatus.Text)

            frm.Tag = "tbR0"
            ' Replacing the key in tbDP with another one makes the R0 write fail. The readback
            ' keeps the old R0, the invalid-key LED comes on, and the OK LED goes off.
            frm.tbDP.Text = "9999"
            frm.tbCalParams.Text = "+1.000100E+02"
            FormCalls.RunHandler(frm, "butWriteValue_Click")
            Assert.Equal("R0=+1.000000E+02", frm.tbR0.Text)
            Assert.True(frm.ledWPK.Value)
            Assert.False(frm.ledOK.Value)
        End Using
        Close_TempProbe_SerialPort()
    End Sub

    <Fact>
    Public Sub EditParameter_OpensTheEditorWithTheCurrentValue_AndHelpReturnsToIt()
        Using frm As New frmMainDisplay()
            frm.InitializeDisplay()
            frm.tbFB.Text = "FB=8"
            ' With tbFB as sender, the handler switches to the edit tab, enables the FB group, and
            ' pads the current value 8 to four digits, giving 0008.
            FormCalls.RunHandler(frm, "EditParameter", frm.tbFB)
            Assert.Equal("tpEditParameters", frm.tcMain.SelectedTab.Name)
            Assert.True(frm.gbNE4.Enabled)
            Assert.Equal("0008", frm.tbSFB.Text)
            ' Help opens from the edit tab, and closing it returns there. Exiting the editor goes
            ' back to the parameters tab.
            FormCalls.RunHandler(frm, "butShowHelp_Click")
            Assert.Equal("tpParameterHelp", frm.tcMain.SelectedTab.Name)
            Assert.StartsWith("FB is a four digit value", frm.tbParamDesc.Text)
            FormCalls.RunHandler(frm, "butCloseParameterHelp_Click")
            Assert.Equal("tpEditParameters", frm.tcMain.SelectedTab.Name)
            FormCalls.RunHandler(frm, "butExitEditParams_Click")
            Assert.Equal("tpParameters", frm.tcMain.SelectedTab.Name)
        End Using
    End Sub

    <Fact>
    Public Sub ValidateProbeParameter_RefusesBadEntriesPerKind()
        Using frm As New frmMainDisplay()
            Using answers As New DialogAnswerer()
                ' The lowercase e at character 10 is refused, and only an uppercase E passes.
                frm.tbCalParams.Text = "+1.234567e+03"
                Assert.False(frm.ValidateProbeParameter("R0"))
                frm.tbCalParams.Text = "+1.234567E+03"
                Assert.True(frm.ValidateProbeParameter("R0"))
                ' "14" is outside FA's range of 01 to 13, yet it passes for RA, so each kind has
                ' its own rule.
                frm.tbFARAAD.Text = "14"
                Assert.False(frm.ValidateProbeParameter("FA"))
                Assert.True(frm.ValidateProbeParameter("RA"))
                ' FB needs at least four digits, and "123" has only three.
                frm.tbSFB.Text = "123"
                Assert.False(frm.ValidateProbeParameter("FB"))
                frm.tbCLLBUL.Text = ""
                Assert.False(frm.ValidateProbeParameter("UL"))
                ' KY needs exactly four characters, and "ABC" has three.
                frm.tbPasswordKY.Text = "ABC"
                Assert.False(frm.ValidateProbeParameter("KY"))
                frm.cbTS.Text = ""
                Assert.False(frm.ValidateProbeParameter("TS"))
                ' Each refusal shows one box, in the order of the calls above. The accepted R0 and
                ' RA entries show none.
                Assert.Equal({"Character position 10 not an 'E', please fix!", "FA value must be" & vbNewLine & "between 01 and 13", _
                              "FB value must contain" & vbNewLine & "4 digits minimum", "UL value must contain" & vbNewLine & "1 character minimum", _
                              "KY value must contain" & vbNewLine & "4 characters exactly", "TS parameter value not selected!" & vbNewLine & "Please select a valid value from list"}, answers.Messages.ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BuildCommandString_PerKindOfCommand()
        Using frm As New frmMainDisplay()
            frm.tbDP.Text = "1234"
            frm.tbFARAAD.Text = "07"
            frm.tbSFB.Text = "0123"
            frm.tbCalParams.Text = "+1.234567E+03"
            frm.tbCLLBUL.Text = "LABEL"
            frm.tbPasswordKY.Text = "ABCD"
            ' Commands are the lowercase code, then the key from tbDP for RA, R0, UL, XT and KY,
            ' then the value. FA, FB and BR carry no key.
            frm.cbXT.SelectedIndex = 5
            frm.cbBR.SelectedIndex = 0
            Assert.Equal("fa07", frm.BuildCommandString("FA"))
            Assert.Equal("ra123407", frm.BuildCommandString("RA"))
            Assert.Equal("fb0123", frm.BuildCommandString("FB"))
            Assert.Equal("r01234+1.234567E+03", frm.BuildCommandString("R0"))
            Assert.Equal("ul1234LABEL", frm.BuildCommandString("UL"))
            Assert.Equal("xt123413", frm.BuildCommandString("XT"))
            Assert.Equal("br9600", frm.BuildCommandString("BR"))
            Assert.Equal("ky1234ABCD", frm.BuildCommandString("KY"))
            ' An unknown code gives an empty command.
            Assert.Equal("", frm.BuildCommandString("ZZ"))
        End Using
    End Sub

    <Fact>
    Public Sub SetParameterToCurrentValue_PadsFAAndFB()
        Using frm As New frmMainDisplay()
            frm.Tag = "tbFA"
            ' The value after '=' in tbCurParamVal is copied to the edit box, with FA padded to
            ' two digits (5 becomes 05) and FB to four.
            frm.tbCurParamVal.Text = "FA=5"
            frm.SetParameterToCurrentValue("FA")
            Assert.Equal("05", frm.tbFARAAD.Text)
            frm.Tag = "tbFB"
            frm.tbCurParamVal.Text = "FB=0123"
            frm.SetParameterToCurrentValue("FB")
            Assert.Equal("0123", frm.tbSFB.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateStatusLeds_LightsOnlyTheFlagsInTheText()
        Using frm As New frmMainDisplay()
            ' Each LED follows whether its own flag text occurs, so one call lights one LED and
            ' clears the other.
            frm.UpdateStatusLeds("EF=INVALID KEY")
            Assert.True(frm.ledWPK.Value)
            Assert.False(frm.ledOK.Value)
            frm.UpdateStatusLeds("EF=O.K.")
            Assert.True(frm.ledOK.Value)
            Assert.False(frm.ledWPK.Value)
        End Using
    End Sub

    <Fact>
    Public Sub DeCodeIRTDPassWordKey_TurnsHexPairsIntoTheKey()
        ' Each hex pair becomes one character. In "3132zz" only the two valid pairs are kept, and
        ' an empty input gives an empty key.
        Assert.Equal("ABCD", DeCodeIRTDPassWordKey("41424344"))
        Assert.Equal("12", DeCodeIRTDPassWordKey("3132zz"))
        Assert.Equal("", DeCodeIRTDPassWordKey(""))
    End Sub

End Class

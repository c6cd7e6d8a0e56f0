' Writes one configuration parameter to a temperature probe over a serial port, reads the value
' back into its display box, and runs the tab pages used to edit parameters. A parameter is a
' two-letter code. EnableParameterGroupBox and the help button both take the code from the last
' two characters of the form's Tag. GetCommandDesc and GetParamHelpDesc turn that code into a
' caption or a help text, and ResetGroupBoxes and InitializeAllEditControls clear the editing
' state between selections. WriteNewProbeParameter reopens the port, writes, reads back the value
' and the EF error flag, updates the status text and LEDs, then returns to the Parameters page.
' Most methods catch their own exceptions and show them in a message box rather than passing them
' to the caller.
Imports NationalInstruments.Visa
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports Ivi.Visa

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Param is the two-letter code and selects how the readback is shown, while cmd is passed
    ''' whole to Set_IrtdParameter as the text to write. The steps run in a fixed order: reopen the
    ''' port, pause, write, handle an address or baud change, pause, read back, read EF, then update
    ''' the status and switch pages. Every early Exit Sub skips the final switch to the Parameters
    ''' page, so the user stays on the page they were on.
    ''' </summary>
    Public Sub WriteNewProbeParameter(ByVal Param As String, ByVal cmd As String)

        '-- Sub writes the <Param> to the probe using the
        '   cmd and updates the tbXXXXX cotntrol to give user visual feedback.

        Dim strProbeResp As String = ""
        ' strResp receives the raw EF response, which goes to the status LEDs on success.
        Dim strResp As String = ""
        ' strReadback only receives the result of the write, so it can be compared with the
        ' "-999.999" failure value.
        Dim strReadback As String = ""
        ' strError receives the result of opening the port, where "NoError" means success.
        Dim strError As String = ""

        Try

            '-- close any communications on selected serial port and reopen to guarantee no errors or lockup
            Call Close_TempProbe_SerialPort()
            ' The port is opened with the baud rate, port and address found earlier and kept in
            ' the gAsFound/gFound globals, not with values taken from the edit controls.
            strError = OpenConfig_TempProbe_SerialPort(gAsFoundBaudRate, 2000, gFoundComPort)

            ' Any text other than exactly "NoError" counts as failure. The port is closed again so
            ' it is not left half configured, and nothing is written to the probe.
            If strError <> "NoError" Then
                Call Close_TempProbe_SerialPort()
                MsgBox("Error occurred while trying to configure serial port in" + vbCrLf + _
                       "frmIrtdWin.vb, Procedure: WriteNewProbeParameter", , "Error configuring serial port")
                Exit Sub
            End If

            ' Pause after reopening the port, before the first write goes out.
            Call MyDelay(300)

            '-- write the new parameter
            strReadback = Set_IrtdParameter(gAsFoundAddress, cmd)
            ' "-999.999" is the failure value from Set_IrtdParameter. When it is returned, the
            ' method reads nothing back and leaves the status text and LEDs as they were.
            If strReadback = "-999.999" Then
                MsgBox("An error occurred trying to write the '" + vbCrLf + Param + "' parameter to the IRTD probe." + vbCrLf + _
                       "Check probe connection.", , "Error on write")
                Exit Sub

            End If

            ' The readback below goes to gAsFoundAddress on a port opened at gAsFoundBaudRate.
            ' After AD or BR is changed, the method therefore hands over to StartIRTDAutoSearch
            ' and exits, skipping the readback, the EF check, the status update and the tab
            ' switch.
            If Param = "AD" Then
                '-- Probe address changed, redo auto search and change serial port
                '-- to the new probe address
                MsgBox("Probe Address (AD) parameter has been changed!" + vbCrLf + _
                       "System will now initiate IRTD auto" + vbCrLf + _
                       "search process. Click <OK> to continue.", , "Probe Address Changed!")
                Call StartIRTDAutoSearch()
                Exit Sub

            ElseIf Param = "BR" Then
                MsgBox("Probe Baud Rate (BR) parameter has been changed!" + vbCrLf + _
                       "System will now initiate IRTD auto" + vbCrLf + _
                       "search process. Click <OK> to continue.", , "Probe Baud Rate Changed!")
                Call StartIRTDAutoSearch()
                Exit Sub

            End If

            ' Second pause, between the write and the readback.
            Call MyDelay(500)

            '-- read back the new value
            If Param = "KY" Then
                '-- If user changed the probe password (or key param to HD cmd then CRC ERROR occurs, so read HD (heath dump) instead which
                '-- contains the entire probe configuration.
                Call Read_SelectedProbeParameter(gAsFoundAddress, "HD", strProbeResp)
            Else
                ' strProbeResp is filled by the call. The text "ERR" marks a failed read, and that
                ' value is checked after the Select.
                Call Read_SelectedProbeParameter(gAsFoundAddress, Param, strProbeResp)
            End If
            ' The readback goes to the text box named tb plus the code. KY is the exception: its
            ' health-dump response goes to tbHD, and the decoded key goes to tbDP. A code with no
            ' case here updates no box, but EF is still read and the status is still set.
            Select Case Param
                Case "R0"
                    tbR0.Text = strProbeResp
                Case "AL"
                    tbAL.Text = strProbeResp
                Case "DE"
                    tbDE.Text = strProbeResp
                Case "A4"
                    tbA4.Text = strProbeResp
                Case "C4"
                    tbC4.Text = strProbeResp
                Case "RS"
                    tbRS.Text = strProbeResp
                Case "RZ"
                    tbRZ.Text = strProbeResp
                Case "CS"
                    tbCS.Text = strProbeResp
                Case "CZ"
                    tbCZ.Text = strProbeResp
                Case "TC"
                    tbTC.Text = strProbeResp
                Case "TS"
                    tbTS.Text = strProbeResp
                Case "XT"
                    tbXT.Text = strProbeResp
                Case "BR"
                    tbBR.Text = strProbeResp
                Case "FB"
                    tbFB.Text = strProbeResp
                Case "FA"
                    tbFA.Text = strProbeResp
                Case "RA"
                    tbRA.Text = strProbeResp
                Case "AD"
                    tbAD.Text = strProbeResp
                Case "CL"
                    tbCL.Text = strProbeResp
                Case "LB"
                    tbLB.Text = strProbeResp
                Case "UL"
                    tbUL.Text = strProbeResp
                ' Mid(strProbeResp, 4, Len - 3) drops the first three characters and keeps all the
                ' rest. For example, a 10-character response passes characters 4 to 10, which is 7
                ' characters, to DeCodeIRTDPassWordKey. A 3-character response passes an empty
                ' string. A response shorter than 3 characters gives Mid a negative length, which
                ' raises an exception that the Catch below reports.
                Case "KY"
                    tbHD.Text = strProbeResp
                    '-- Key (password) contains of potentially 4 uppercase
                    '-- characters but the probe sends it back encoded with the checksum values used
                    '-- to validate the returned data. The code below decodes the Key back to the original.
                    tbDP.Text = DeCodeIRTDPassWordKey(Mid(strProbeResp, 4, Len(strProbeResp) - 3))
            End Select

            '-- read back the error code to update the status lights
            Call Read_SelectedProbeParameter(gAsFoundAddress, "EF", strResp)

            ' If no error then update status
            If strProbeResp <> "ERR" And strResp <> "ERR" Then
                ' Success needs both the parameter readback and the EF response. The raw EF
                ' response in strResp goes to the LEDs as is.
                tslStatus.Text = "IRTD parameter: " & Param & " updated and readback: OK"
                ' Success needs both strProbeResp and strResp to differ from "ERR". The raw EF
                ' text then drives the LEDs.
                Call UpdateStatusLeds(strResp)
            Else
                tslStatus.Text = "IRTD parameter: " & Param & " updated and readback: FAILED!"
                ' The failure branch sends the same "-999.999" value used for a failed write, so
                ' UpdateStatusLeds gets one fixed value for every failure here.
                Call UpdateStatusLeds("-999.999")
                ' A message box appears only when the EF read failed. A failed parameter readback
                ' on its own shows only the FAILED status text.
                If strResp = "ERR" Then MsgBox("Unable to read error flag (EF) parameter", , "Error occurred")
            End If

            ' Reached only when the whole write and readback sequence ran, so the Parameters page
            ' shows the box just refreshed.
            Call SelectMyTabPage(tcMain, "tpParameters", tbTabHide)

        Catch ex As Exception
            ' An exception anywhere in the sequence ends the method here. The exception type is
            ' used as the box title, and the tab page is not switched.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: WriteNewProbeParameter" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns off all eight parameter group boxes. EnableParameterGroupBox only ever switches a box
    ''' on, so without a reset between selections, boxes from earlier selections stay enabled.
    ''' </summary>
    Public Sub ResetGroupBoxes()
        Try
            gbEXP.Enabled = False
            gbTS.Enabled = False
            gbXT.Enabled = False
            gbBR.Enabled = False
            gbNE4.Enabled = False
            gbNE2.Enabled = False
            gbCHAR13.Enabled = False
            gbCHAR4.Enabled = False
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: ResetGroupBoxes" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' MyParam decides which group box is enabled. The caption, however, comes from the last two
    ''' characters of Me.Tag, uppercased and passed through GetCommandDesc. A MyParam that matches
    ''' no case enables nothing, and no error is raised.
    ''' </summary>
    Public Sub EnableParameterGroupBox(ByVal MyParam As String)

        '---- Function determines which paramter is selected and
        '-    then enables the correct param box for viewing/editing

        Dim strCommand As String = ""
        Dim strCmdDesc As String = ""
        Try

            '-- first get the command string and descripion
            strCommand = Microsoft.VisualBasic.Right(Me.Tag, 2)
            ' For example, a Tag ending in "al" gives "AL" after UCase, and the caption becomes
            ' "Sensor Alpha (AL)". If the Tag is empty or its ending is unknown, GetCommandDesc
            ' returns "" and the caption is blanked.
            strCmdDesc = GetCommandDesc(UCase(strCommand))

            Select Case MyParam
                ' Only the boxes shared by several codes (gbEXP, gbNE2 and gbCHAR13) get their
                ' caption set. The boxes for TS, XT, BR, FB and KY each serve a single code and
                ' keep their own caption.
                Case "R0", "AL", "DE", "A4", "C4", "RS", "RZ", "CS", "CZ", "TC"
                    '-- these commands are EXPonential values
                    gbEXP.Enabled = True
                    gbEXP.Text = strCmdDesc
                Case "TS"
                    gbTS.Enabled = True
                Case "XT"
                    '-- Terminator 
                    gbXT.Enabled = True
                Case "BR"
                    '-- Baud rate
                    gbBR.Enabled = True
                Case "FB"
                    '-- Sensor fitler band
                    gbNE4.Enabled = True
                Case "FA", "RA", "AD"
                    '-- FA = Sensor filter amount
                    '-- RA = A/D ratio
                    '-- AD = Probe address
                    gbNE2.Enabled = True
                    gbNE2.Text = strCmdDesc
                Case "CL", "LB", "UL"
                    '-- CL = calibration label
                    '-- LB = probe label
                    '-- UL = user label
                    gbCHAR13.Enabled = True
                    gbCHAR13.Text = strCmdDesc
                Case "KY"
                    '-- Password for probe
                    gbCHAR4.Enabled = True
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure:  EnableParameterGroupBox" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Maps each of the same 21 codes handled by EnableParameterGroupBox to a caption.
    ''' EnableParameterGroupBox uppercases the code before calling. Any code not listed, including
    ''' an empty string, gives "". The Catch also returns "", so a caller always gets a string back
    ''' and never Nothing.
    ''' </summary>
    Public Function GetCommandDesc(ByVal Myparam As String) As String

        '---- Function returns the Command description for the selected command

        Try

            ' Each case ends in Return, so only one branch runs and no fall-through is possible.
            Select Case Myparam
                Case "R0"
                    Return "Sensor (R0)"
                Case "AL"
                    Return "Sensor Alpha (AL)"
                Case "DE"
                    Return "Sensor Delta (DE)"
                Case "A4"
                    Return "Sensor (A4)"
                Case "C4"
                    Return "Sensor (C4)"
                Case "RS"
                    Return "A/D RSPAN (RS)"
                Case "RZ"
                    Return "A/D RZERO (RZ)"
                Case "CS"
                    Return "A/D CSPAN (CS)"
                Case "CZ"
                    Return "A/D CZERO (CZ)"
                Case "TC"
                    Return "A/D (TC)"
                Case "TS"
                    Return "Temperature Scale (TS)"
                Case "XT"
                    '-- Terminator 
                    Return "Transmission Terminator (XT)"
                Case "BR"
                    '-- Baud rate
                    Return "Baud Rate (BR)"
                Case "FB"
                    '-- Sensor fitler band
                    Return "Sensor Filter Band (FB)"
                Case "FA"
                    '-- Sensor filter amount
                    Return "Sensor Filter Amount (FA)"
                Case "RA"
                    '-- RA = A/D ratio
                    Return "A/D Ratio (RA)"
                Case "AD"
                    '-- Probe address
                    Return "Probe Address (AD)"
                Case "CL"
                    '-- calibration label
                    Return "Calibration Label (CL)"
                Case "LB"
                    '-- probe label
                    Return "Label (LB)"
                Case "UL"
                    '-- user label
                    Return "User Label (UL)"
                Case "KY"
                    '-- Password for probe
                    Return "Key (or Password) (KY)"
                Case Else
                    Return ""
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: GetCommandDesc" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Blanks every control that holds a new value: the shared calibration box, the three combo
    ''' boxes, the label, number and filter band boxes, and the key box. Without this, a new edit
    ''' would start with the previous entry still in place.
    ''' </summary>
    Public Sub InitializeAllEditControls()

        '-- Sub initalizes the tb controls for the parameter group menu boxes

        Try

            tbCalParams.Text = ""
            cbTS.Text = ""
            cbXT.Text = ""
            cbBR.Text = ""
            tbCLLBUL.Text = ""
            tbFARAAD.Text = ""
            tbSFB.Text = ""
            tbPasswordKY.Text = ""

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: InitializeAllEditControls" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns multi-line help text for a code, with lines separated by vbCrLf and a blank line
    ''' after the first sentence. It handles the same 21 codes as GetCommandDesc and returns "" for
    ''' any other code and on an exception. butShowHelp_Click shows the result in tbParamDesc.
    ''' </summary>
    Public Function GetParamHelpDesc(ByVal Myparam As String) As String

        '---- Function returns the Parameter help description for the selected parameter

        Try

            ' The help for TS, XT, BR, FA, RA and AD lists the values the probe accepts for that
            ' code. When changing what an edit control accepts, keep this text in line with it.
            Select Case Myparam
                Case "R0"
                    Return "R0 calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +1.001267E+2"
                Case "AL"
                    Return "Alpha calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +3.920145E-03"
                Case "DE"
                    Return "Delta calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +5.340145E-03"
                Case "A4"
                    Return "A4 calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   -3.866756E-05"
                Case "C4"
                    Return "C4 calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   -2.712589E-12"
                Case "RS"
                    Return "RSpan calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +6.749778E-04"
                Case "RZ"
                    Return "RZero calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   -2.211312E-02"
                Case "CS"
                    Return "CSpan calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   -2.810012E-04"
                Case "CZ"
                    Return "CZero calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +1.719167E+02"
                Case "TC"
                    Return "A/D TC calibration value in scientific notation" & vbCrLf & vbCrLf & _
                    " Example value:   +1.256723E-05"
                Case "TS"
                    '-- Temperature Scale (TS is the command)
                    Return "TS is a two digit value to represent probe temperature scale to use" & vbCrLf & vbCrLf & _
                            "48 = IPTS-48" & vbCrLf & _
                            "68 = IPTS-68" & vbCrLf & _
                    "90 = ITS-90  (*This scale is typically used)"
                Case "XT"
                    '-- sets the terminator value (XT is the command)
                    Return "XT is a two digit value to represent probe communication transmission terminator to use" & vbCrLf & vbCrLf & _
                            "00 = None (*This value is typically used)" & vbCrLf & _
                            "03 = ETX (End of text)" & vbCrLf & _
                            "04 = EOT (End of transmission)" & vbCrLf & _
                            "09 = Tab" & vbCrLf & _
                            "10 = LF (Line Feed)" & vbCrLf & _
                            "13 = CR (Carriage Return)" & vbCrLf & _
                            "23 = ETB (End of transmission block)" & vbCrLf & _
                            "30 = RS (record separator)" & vbCrLf & _
                            "44 = Comma (,)" & vbCrLf & _
                            "59 = Semicolon (;)"
                Case "BR"
                    '-- Baud rate (BR is the command)
                    Return "BR is a four digit value to represent probe communication baud rate to use" & vbCrLf & vbCrLf & _
                        "9600 (*This value is typically used and is the fastest communication rate)" & vbCrLf & _
                                "4800" & vbCrLf & _
                                "2400" & vbCrLf & _
                                "1200" & vbCrLf & _
                                "0600" & vbCrLf & _
                        "0300"
                Case "FB"
                    '-- Sensor fitler band (FB is the command)
                    Return "FB is a four digit value (in mK) to represent width of filter band to use" & vbCrLf & vbCrLf & _
                           "Example: to write a 50 mK filter band would be = 0050" & vbCrLf & _
                           "*Note: If a reading is outside the filter band, no filtering takes place;" & vbCrLf & _
                           "however, if a reading is within the band the value," & vbCrLf & _
                           "it is filtered by the amount selected with the 'FA' command." & vbCrLf & _
                           "Example: 0008 = 8mK (*Note: A value of 8 mK is typically used)"

                ' Each FA code n stands for a filter amount of 2 to the power n - 1. For example,
                ' 08 gives 2^7 = 128, and 13 gives 2^12 = 4096, matching the listed table.
                Case "FA"
                    '-- Sensor filter amount ( FA is the command)
                    Return "FA is a two digit value 01 to 13 representing filter amount to use" & vbCrLf & vbCrLf & _
                           "01 = 1 (off)" & vbCrLf & _
                           "02 = 2" & vbCrLf & _
                           "03 = 4" & vbCrLf & _
                           "04 = 8" & vbCrLf & _
                           "05 = 16" & vbCrLf & _
                           "06 = 32" & vbCrLf & _
                           "07 = 64" & vbCrLf & _
                           "08 = 128 (*This value is typically used)" & vbCrLf & _
                           "09 = 256" & vbCrLf & _
                           "10 = 512" & vbCrLf & _
                           "11 = 1024" & vbCrLf & _
                           "12 = 2048" & vbCrLf & _
                           "13 = 4096" & vbCrLf & vbCrLf & _
                           "Example: If the filter amount value written = 08, then" & vbCrLf & _
                           "the value (temperature or resistance) is then filtered to 1/128 of the" & vbCrLf & _
                           "current reading."
                Case "RA"

                    Return "RA is a two digit value 01 to 99 specifying the number of" & vbCrLf & _
                           "A/D sensor measurement cycles before" & vbCrLf & _
                           "an A/D auto-calibration cycle" & vbCrLf & vbCrLf & _
                           "04 = (* This value is typcially used)"
                Case "AD"

                    Return "AD is a two digit value 01 to 99 specifying the" & vbCrLf & _
                           "probe communication address"

                Case "CL"
                    '-- calibration label (CL is the command)
                    Return "CL is up to 13 character value used to specify" & vbCrLf & _
                            "the probe calibration label" & vbCrLf & vbCrLf & _
                            "Example Calibration Label:  KUSA15-NOV-17"

                Case "LB"

                    Return "LB is up to 13 character value used to specify the probe label that contains the 'model - probe' serial number." & vbCrLf & vbCrLf & _
                           "This label is required to be entered correctly as the model value in this label determines" & vbCrLf & _
                            "the correct probe tolerance to use during the calibration/testing process." & vbCrLf & vbCrLf & _
                    "The probe serial number is required to correctly identify the probe being calibrated." & vbCrLf & vbCrLf & _
                    "Example:  KL25/60-M0115,  the 'KL25/60' model value determines" & vbCrLf & _
                    "the tolerance and M0115 is the probe serial number." & vbCrLf & vbCrLf & _
                    "Examples of probe labels...." & vbCrLf & _
                    "If ProbeLabel contains:  100/60X           Then Model = X2001-100-C" & vbCrLf & _
                    "If ProbeLabel contains   100/50X           Then Model = X2001-100-C" & vbCrLf & _
                    "If ProbeLabel contains   030/60X           Then Model = X2001-030-C" & vbCrLf & _
                    "If ProbeLabel contains   030/50X           Then Model = X2001-030-C" & vbCrLf & _
                    "If ProbeLabel contains   010/60X           Then Model = X2001-010-C" & vbCrLf & _
                    "If ProbeLabel contains   010/50X           Then Model = X2001-010-C" & vbCrLf & _
                    "If ProbeLabel contains   X3010/6           Then Model = X3010" & vbCrLf & _
                    "If ProbeLabel contains   X3025/6           Then Model = X3025" & vbCrLf & _
                    "If ProbeLabel contains   X3055/6           Then Model = X3055" & vbCrLf & _
                    "If ProbeLabel contains   100/60H           Then Model = 5692" & vbCrLf & _
                    "If ProbeLabel contains   030/60H           Then Model = 5691" & vbCrLf & _
                    "If ProbeLabel contains   010/60H           Then Model = 5690" & vbCrLf & _
                    "If ProbeLabel contains   H5690/6           Then Model = 5690" & vbCrLf & _
                    "If ProbeLabel contains   5690L/6           Then Model = 5690L" & vbCrLf & _
                    "If ProbeLabel contains   5691L/6           Then Model = 5691L" & vbCrLf & _
                    "If ProbeLabel contains   5693L/6           Then Model = 5693L" & vbCrLf & _
                    "If ProbeLabel contains   5691/60           Then Model = 5691" & vbCrLf & _
                    "If ProbeLabel contains   030/60-           Then Model = M2800/IRTD-400" & vbCrLf & _
                    "If ProbeLabel contains   KL25/60           Then Model = M2801/IRTD-400" & vbCrLf & _
                    "If ProbeLabel contains   010/60            Then Model = M2805/IRTD-500" & vbCrLf & _
                    "If ProbeLabel contains   KL10/60           Then Model = M2806/IRTD-500" & vbCrLf & _
                    "If ProbeLabel contains   KL50/60           Then Model = M2807/IRTD-600"


                Case "UL"
                    '-- User label (UL is the command)
                    Return "UL is up to 13 character value used to specify" & vbCrLf & _
                           "a user specified probe label that" & vbCrLf & _
                           "can contain their own unique label." & vbCrLf & vbCrLf & _
                           "Example:  Drywell Bath" & vbCrLf & _
                           "describes this IRTD probe used for a drywell bath."
                Case "KY"
                    '-- Password for probe
                    Return "KY is up to 4 character value used to write" & vbCrLf & _
                           "the probe key (or password) used for" & vbCrLf & _
                           "modifying other probe write parameters." & vbCrLf & vbCrLf & _
                           "*The current password is deleted once this new " & vbCrLf & _
                           "password is successfully written to the probe."

                Case Else
                    Return ""
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: GetParamHelpDesc" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Shows the help page for the parameter currently being edited. The tab switch sits before the
    ''' Try, so only the lookup below is covered by this method's handler.
    ''' </summary>
    Private Sub butShowHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butShowHelp.Click


        Call SelectMyTabPage(tcMain, "tpParameterHelp", tbTabHide)

        Try

            '-- First get the command string in the me.tag and the
            '-- set the Value of the tbHelpParam control to display the Description
            '-- in the Parameter Help tab page.
            Dim strCommand As String = ""
            ' The same Tag ending used by EnableParameterGroupBox, passed to GetParamHelpDesc as
            ' read. A code not listed there leaves tbParamDesc empty.
            strCommand = Microsoft.VisualBasic.Right(Me.Tag, 2)
            tbParamDesc.Text = GetParamHelpDesc(strCommand)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: frmPrbParamsHelp_Shown" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cancel on the edit page: back to the Parameters page with nothing written.
    ''' </summary>
    Private Sub butExitEditParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExitEditParams.Click
        Call SelectMyTabPage(tcMain, "tpParameters", tbTabHide)
    End Sub

    ''' <summary>
    ''' Exit on the help page: back to the edit page.
    ''' </summary>
    Private Sub butCloseParameterHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseParameterHelp.Click
        Call SelectMyTabPage(tcMain, "tpEditParameters", tbTabHide)
    End Sub

    ''' <summary>
    ''' Keeps the edit boxes to what ValidateProbeParameter accepts: digits for FA, RA, AD and FB,
    ''' printable characters for the labels, letters and digits for the key. Backspace always passes.
    ''' </summary>
    Private Sub FilterEditParameterKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFARAAD.KeyPress, tbSFB.KeyPress, tbCLLBUL.KeyPress, tbPasswordKY.KeyPress
        ' Allowed starts False, so a key from any sender not named below is rejected. Each of the
        ' four boxes wired to this handler has its own case.
        Dim Allowed As Boolean
        Try
            ' Keys.Back equals the backspace character code, so comparing AscW of the key with it
            ' lets deletions through in every box.
            If AscW(e.KeyChar) = Keys.Back Then Exit Sub
            ' The filter chooses its rule by the control's Name string. If one of these text boxes
            ' is renamed, it falls into no case and rejects every key.
            Select Case DirectCast(sender, TextBox).Name
                Case "tbFARAAD", "tbSFB"
                    ' FA, RA, AD and FB values are numbers written as zero-padded digit strings,
                    ' so only digits are accepted here. Signs and spaces are rejected.
                    Allowed = Char.IsDigit(e.KeyChar)
                Case "tbCLLBUL"
                    ' Any non-control character is accepted in the label box, including spaces and
                    ' punctuation. Enter and Tab are control characters and are dropped.
                    Allowed = Not Char.IsControl(e.KeyChar)
                Case "tbPasswordKY"
                    ' Letters of either case and digits pass for the key. The length is not
                    ' limited here.
                    Allowed = Char.IsLetterOrDigit(e.KeyChar)
            End Select
            ' A rejected key is replaced with the null character, so the typed character is not
            ' added to the box.
            If Not Allowed Then e.KeyChar = ChrW(0)
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "frmMainDisplay.vb, Procedure: FilterEditParameterKeys" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

End Class

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form


    '''<summary>
    ''' Function procedure: GetLast5MinDeltaAverage
    ''' Purpose:  This function computes the average of the last five minutes delta value 
    '''           because this value is displayed the user for reference, it must be an average on a five 
    '''           minutes period. "N/A" is displyed if no reading is available after X amount of 
    '''           IRTD readings. Also, if the reading period is modified and it goes beyond the 
    '''           five muinutes average value. Again, "N/A" is displayed.
    '''</summary>
    '''
    '''<param name="">SampRate: Seconds interval between single system readings.</param>
    '''<param name="">MyDeltaRdg: IRTD delta value in degree C of the current reading (MyTemp_C - MySTDTemp_C)</param>
    '''<param name="">MyReset: This parameter allows the IRTD reading process to reset this function beffore a new reading starts</param>
    '''
    '''<returns>The average of the last 5 minutes delta readings.</returns>
    Public Function GetLast5MinDeltaAverage(Optional ByVal SampRate As Int32 = 5, Optional ByVal MyDeltaRdg As Single = 0, Optional ByVal MyReset As Boolean = False) As String
        Try
            Dim myProbeReadings As Int32

            ' The queue keeps readings between calls, so a reset is needed before a new run or the
            ' previous run's readings stay in the average. A reset call does not enqueue
            ' MyDeltaRdg.
            If MyReset Then
                gQueFiveMinDeltaAvg.Clear()
                Return cNA
            End If

            ' Readings per window are 300 seconds divided by the rate, e.g. 5 s × 60 = 300 s. Only
            ' these six rates are mapped.
            Select Case SampRate
                Case 5
                    myProbeReadings = 60
                Case 10
                    myProbeReadings = 30
                Case 15
                    myProbeReadings = 20
                Case 20
                    myProbeReadings = 15
                Case 30
                    myProbeReadings = 10
                Case 60
                    myProbeReadings = 5
            End Select

            gQueFiveMinDeltaAvg.Enqueue(MyDeltaRdg)
            ' This is a sliding window. Below the count, N/A is returned. At the count, the full
            ' window is averaged. Above it, the oldest reading is dropped on each call, so a full
            ' window keeps the newest readings.
            If (gQueFiveMinDeltaAvg.Count = myProbeReadings) Then
                ' The result has three decimals, e.g. an average of 0.01234 shows as "0.012".
                ' FormatNumber uses the current culture's separators.
                Return FormatNumber(gQueFiveMinDeltaAvg.Average, 3)
            ElseIf (gQueFiveMinDeltaAvg.Count > myProbeReadings) Then
                gQueFiveMinDeltaAvg.Dequeue()
                Return FormatNumber(gQueFiveMinDeltaAvg.Average, 3)
            ElseIf (gQueFiveMinDeltaAvg.Count < myProbeReadings) Then
                Return (cNA)
            End If

            Return (cNA)

        Catch ex As Exception
            ' On any error the caller still gets a displayable N/A.
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: GetLast5MinDeltaAverage" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return (cNA)
        End Try

    End Function

    '''<summary>
    ''' Function procedure: GetLast10MinDeltaAverage
    ''' Purpose:  This function computes the average of the last ten minutes delta value 
    '''           because this value is displayed the user for reference, it must be an average on a ten 
    '''           minutes period. "N/A" is displyed if no reading is available after X amount of 
    '''           IRTD readings. Also, if the reading period is modified and it goes beyond the 
    '''           ten minutes average value. Again, "N/A" is displayed.
    '''</summary>
    '''
    '''<param name="">SampRate: Seconds interval between single system readings.</param>
    '''<param name="">MyDeltaRdg: IRTD delta value in degree C of the current reading (MyTemp_C - MySTDTemp_C)</param>
    '''<param name="">MyReset: This parameter allows the IRTD reading process to reset this function beffore a new reading starts</param>
    '''
    '''<returns>The average of the last 10 minutes delta readings.</returns>
    Public Function GetLast10MinDeltaAverage(Optional ByVal SampRate As Int32 = 5, Optional ByVal MyDeltaRdg As Single = 0, Optional ByVal MyReset As Boolean = False) As String
        Try
            Dim myProbeReadings As Int32

            ' The reset clears the ten-minute queue only. The five-minute queue has its own reset,
            ' so both must be reset before a new run.
            If MyReset Then
                gQueTenMinDeltaAvg.Clear()
                Return cNA
            End If

            ' Readings per window are 600 seconds divided by the rate, e.g. 5 s × 120 = 600 s.
            ' Only these six rates are mapped.
            Select Case SampRate
                Case 5
                    myProbeReadings = 120
                Case 10
                    myProbeReadings = 60
                Case 15
                    myProbeReadings = 40
                Case 20
                    myProbeReadings = 30
                Case 30
                    myProbeReadings = 20
                Case 60
                    myProbeReadings = 10
            End Select

            gQueTenMinDeltaAvg.Enqueue(MyDeltaRdg)
            ' This is the same sliding window as the five-minute average, sized for ten minutes.
            If (gQueTenMinDeltaAvg.Count = myProbeReadings) Then
                Return FormatNumber(gQueTenMinDeltaAvg.Average, 3)
            ElseIf (gQueTenMinDeltaAvg.Count > myProbeReadings) Then
                gQueTenMinDeltaAvg.Dequeue()
                Return FormatNumber(gQueTenMinDeltaAvg.Average, 3)
            ElseIf (gQueTenMinDeltaAvg.Count < myProbeReadings) Then
                Return (cNA)
            End If

            Return (cNA)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: GetLast10MinDeltaAverage" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return (cNA)
        End Try

    End Function


    Public Sub StartIRTDAutoSearch()
        Try
            'Set AutoDetect irtd showing value 
            frmAutoDetectIrtd.sldAddress.Value = 20.0#

            swDegC.Value = True

            'Set Y-Scale numeric format
            ScatterPlotBothSTD.YAxis.MajorDivisions.LabelFormat = New Global.NationalInstruments.UI.FormatString(Global.NationalInstruments.UI.FormatStringMode.Generic, "0.000")

            ' All three plots use the same three-decimal format, matching the three decimals of
            ' the delta averages.
            ScatterPlotBothUUT.YAxis.MajorDivisions.LabelFormat = New Global.NationalInstruments.UI.FormatString(Global.NationalInstruments.UI.FormatStringMode.Generic, "0.000")

            ScatterPlotDelta.YAxis.MajorDivisions.LabelFormat = New Global.NationalInstruments.UI.FormatString(Global.NationalInstruments.UI.FormatStringMode.Generic, "0.000")

            'Init menu items back color
            Me.TrendsStatisticsToolStripMenuItem.BackColor = Color.SlateGray
            ' Cyan marks Live Data as the selected menu, and the others return to SlateGray. The
            ' same block is in butExitParams_Click, so a change here must be made there too.
            Me.LiveDataToolStripMenuItem.BackColor = Color.Cyan
            Me.SettingsToolStripMenuItem.BackColor = Color.SlateGray
            Me.FindProbesToolStripMenuItem.BackColor = Color.SlateGray
            Me.AlarmsToolStripMenuItem.BackColor = Color.SlateGray
            Me.LogFileToolStripMenuItem.BackColor = Color.SlateGray

            InitializeColorForSTDUUTItemsDisplayed()

            '-Display Live Data Tab Page
            SelectMyTabPage(Me.tcMain, "tpLiveData", Me.tbTabHide)

            AutoSearchForIrtds()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: StartIRTDAutoSearch" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    Public Sub InitializeColorForSTDUUTItemsDisplayed()
        Try
            ' Colors come from saved user settings, so a choice persists between sessions.
            SetColorForSTDItems(My.Settings.STDColor) 'set gSTDColor
            SetColorForUUTItems(My.Settings.UUTColor) 'set gUUTColor
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: InitializeColorForSTDUUTItemsDisplayed" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    '''<summary>
    ''' Handles the butRefreshParameters_Click event
    ''' This procedure gets an exclusive access to the IRTD serial port and
    ''' gets all paramters from that IRTD probe.
    ''' </summary>
    '''<param name="sender">Specifies the butRefreshParameters control that raised the
    '''event.</param>
    '''<param name="e">Provides information about the event.</param>
    Private Sub butRefreshParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefreshParameters.Click
        ' Both buttons are disabled during the read, so another read or an exit cannot start while
        ' the port is in use. The Finally re-enables them whether the read succeeds or fails.
        Try

            'Read calibration irtd parameters
            butRefreshParameters.Enabled = False
            butExitToLiveData.Enabled = False

            AutoDetectIRTDProbeAndReadDisplayParameters(gUseProbeAddress)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: butRefreshParameters_Click" & vbCrLf _
                            & "Err message: " & ex.Message.ToString, ex.GetType.ToString)

        Finally

            butRefreshParameters.Enabled = True
            butExitToLiveData.Enabled = True

        End Try

    End Sub

    Private Sub butExitParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExitToLiveData.Click
        Try
            ' Menu items are enabled again before the live data page is shown.
            EnabDisabFormMenuItems(True)

            'Dispaly live data
            SelectMyTabPage(Me.tcMain, "tpLiveData", Me.tbTabHide)

            'Init menu items back color
            Me.TrendsStatisticsToolStripMenuItem.BackColor = Color.SlateGray
            ' This mirrors the menu coloring in StartIRTDAutoSearch, which keeps Live Data marked
            ' as the selected page.
            Me.LiveDataToolStripMenuItem.BackColor = Color.Cyan
            Me.SettingsToolStripMenuItem.BackColor = Color.SlateGray
            Me.FindProbesToolStripMenuItem.BackColor = Color.SlateGray
            Me.AlarmsToolStripMenuItem.BackColor = Color.SlateGray
            Me.LogFileToolStripMenuItem.BackColor = Color.SlateGray

            ''Display current probe in selector
            AutoSearchForIrtds()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: butExitParams_Click" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub


    Private Sub butStopRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStopRead.Click
        Try

            ''set parameter to stop reading
            StopReadingIRTD()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: butStopRead_Click" & vbCrLf _
              & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This only raises the flag. The parameter read loop polls it between parameters, clears it
    ''' and stops itself.
    ''' </summary>
    Public Sub StopReadingIRTD()
        Try

            'set parameter to stop reading
            gStopReadingParameters = True

            'Reset Progress bar
            pbReading.Value = 0

            'Reset Status leds
            SetStepStatusLed(ledBusyReading, False, 0) '0: LedBlinkMode.NoBlink

            Me.butRefreshParameters.Enabled = True
            Me.butExitToLiveData.Enabled = True

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: StopReadingIRTD" & vbCrLf _
              & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    Public Sub ResetParameterTextBoxValues()
        Try
            tbVC.Text = ""
            tbVF.Text = ""
            tbVO.Text = ""
            tbVK.Text = ""
            tbGT.Text = ""
            tbLF.Text = ""
            tbID.Text = ""
            tbEF.Text = ""
            tbHD.Text = ""
            tbR0.Text = ""
            tbAL.Text = ""
            tbDE.Text = ""
            tbA4.Text = ""
            tbC4.Text = ""
            tbRS.Text = ""
            tbRZ.Text = ""
            tbCS.Text = ""
            tbCZ.Text = ""
            tbTC.Text = ""
            tbTS.Text = ""
            tbXT.Text = ""
            tbBR.Text = ""
            tbFB.Text = ""
            tbFA.Text = ""
            tbRA.Text = ""
            tbAD.Text = ""
            tbCL.Text = ""
            tbLB.Text = ""
            tbUL.Text = ""
            tbKY.Text = ""
            ' tbDP is not in the parameter table. It is filled from the decoded HD reply, so it is
            ' cleared together with the read fields.
            tbDP.Text = ""

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: ResetParameterTextBoxValues" & vbCrLf _
              & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    Public Sub ResetAllStatusLeds()
        Try

            'Reset all status leds value to false
            ledOK.Value = False
            ledIC.Value = False
            ledPOR.Value = False
            ledIRC.Value = False
            ledWPK.Value = False
            ledROR.Value = False
            ledRUR.Value = False
            ledSRE.Value = False
            ledSEE.Value = False

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                                     & "frmIrtdWin.vb, Procedure: ResetAllStatusLeds" & vbCrLf _
                                     & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Each LED is matched on its own substring, so several can light at once. Each LED is also set
    ''' False when its text is absent, so LEDs from a previous reading do not stay lit. InStr
    ''' returns 0 for an empty or Nothing string, so such input turns every LED off.
    ''' </summary>
    Public Sub UpdateStatusLeds(ByVal MyErrFlagDesc As String)
        Try
            '-------------------- Check & set Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "O.K.") > 0 Then
                ledOK.Value = True
            Else
                ledOK.Value = False
            End If

            '-------------------- Check & set IC Error Flag status led ------------------
            If InStr(MyErrFlagDesc, "INVALID COMMD") > 0 Then
                ledIC.Value = True
            Else
                ledIC.Value = False
            End If

            '-------------------- Check & set POR Error Flag status led -----------------------
            If InStr(MyErrFlagDesc, "INVALID ENTRY") > 0 Then
                ledPOR.Value = True
            Else
                ledPOR.Value = False
            End If

            '-------------------- Check & set IRC Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "INVALID QUERY") > 0 Then
                ledIRC.Value = True
            Else
                ledIRC.Value = False
            End If

            '-------------------- Check & set WPK Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "INVALID KEY") > 0 Then
                ledWPK.Value = True
            Else
                ledWPK.Value = False
            End If

            '-------------------- Check & set ROR Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "HI LIMIT") > 0 Then
                ledROR.Value = True
            Else
                ledROR.Value = False
            End If

            '-------------------- Check & set RUR Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "LOW LIMIT") > 0 Then
                ledRUR.Value = True
            Else
                ledRUR.Value = False
            End If

            '-------------------- Check & set SRE Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "RAM ERROR") > 0 Then
                ledSRE.Value = True
            Else
                ledSRE.Value = False
            End If

            '-------------------- Check & set SEE Error Flag status led ---------------------
            If InStr(MyErrFlagDesc, "EEPROM ERROR") > 0 Then
                ledSEE.Value = True
            Else
                ledSEE.Value = False
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                                 & "frmIrtdWin.vb, Procedure: UpdateStatusLeds" & vbCrLf _
                                 & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' LedMode is an integer assigned to BlinkMode, so callers pass the enum's numeric value, e.g.
    ''' 0 for no blinking.
    ''' </summary>
    Public Sub SetStepStatusLed(ByRef MyLedControl As Global.NationalInstruments.UI.WindowsForms.Led, ByVal LedStatus As Boolean, ByVal LedMode As Int32)
        Try
            MyLedControl.Value = LedStatus
            MyLedControl.BlinkMode = LedMode
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf _
                                & "frmIrtdWin.vb, Procedure: SetStepStatusLed" & vbCrLf _
                                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    Public Function ReadAndDisplayCurrentProbeParameters(ByVal ProbeVersion As String, _
                                                         ByVal ProbeAddress As String, _
                                                         Optional ByVal ReadSpecificParam As Boolean = False, _
                                                         Optional ByVal ReadParam As String = "", _
                                                         Optional ByVal UseBaudRate As Int32 = 9600) As Boolean

        Dim ProbeParamLen(29) As Integer 'Int32 array used to return max length of accepted parameter
        Dim ProbeDesc(29) As String 'String array used to contain description
        Dim ProbeDbParam(29) As String 'String array used to store database parameter to read
        Dim ProbeTextBoxCtrl(29) As System.Windows.Forms.TextBox 'Textbox array used to contain UI text box control
        Dim RW, MyTotParametersToRead As Int32
        Dim QueryParam As String
        Dim PageNb As Int32
        Dim MyGripXTDec As String
        Dim bGripUsingDecXT As Boolean = False
        MyGripXTDec = ""

        Try
            ' Entries 0 to 25 end with the password (HD). The grip version reads up to 28, adding
            ' terminator, cal label and user label. The arrays have 30 slots, but only 0 to 28 are
            ' filled.
            MyTotParametersToRead = 25
            ' ProbeVersion is compared as text to "True" exactly. Any other string gives the
            ' shorter list.
            If ProbeVersion = "True" Then
                'For grip version indicator iteration start
                MyTotParametersToRead = 28
            End If

            'Close the probe serial port if possible
            Close_TempProbe_SerialPort()

            '1-Open the IRTD serial port to read all the probe's parameters                             
            QueryParam = OpenConfig_TempProbe_SerialPort(UseBaudRate, 2000, gFoundComPort)
            ' Any result other than the exact text "NoError" is a failure. The port is closed and
            ' False returned before any parameter is read.
            If (QueryParam <> "NoError") Then
                Close_TempProbe_SerialPort()
                MsgBox("Error occurred while trying to configure serial port in" & vbCrLf & _
                       "frmMainDisplay.vb, Procedure: ReadAndDisplayCurrentProbeParameters", MsgBoxStyle.OkOnly, "Error configuring serial port")
                Return False
            End If

            'Delay for 300 msec for the serial port to be available for processing
            MyDelay(300)

            'Instantiate probe parameters to read
            ProbeDesc(0) = "Sensor Value, °C" : ProbeDbParam(0) = "VC" : ProbeTextBoxCtrl(0) = tbVC : ProbeParamLen(0) = 12
            ProbeDesc(1) = "Sensor Value, °F" : ProbeDbParam(1) = "VF" : ProbeTextBoxCtrl(1) = tbVF : ProbeParamLen(1) = 12
            ProbeDesc(2) = "Sensor Value, K" : ProbeDbParam(2) = "VK" : ProbeTextBoxCtrl(2) = tbVK : ProbeParamLen(2) = 12
            ProbeDesc(3) = "Sensor Value, Ohms" : ProbeDbParam(3) = "VO" : ProbeTextBoxCtrl(3) = tbVO : ProbeParamLen(3) = 12
            ProbeDesc(4) = "Sens. Filt. Amount" : ProbeDbParam(4) = "FA" : ProbeTextBoxCtrl(4) = tbFA : ProbeParamLen(4) = 12
            ProbeDesc(5) = "Sens. Filt. Band" : ProbeDbParam(5) = "FB" : ProbeTextBoxCtrl(5) = tbFB : ProbeParamLen(5) = 12
            ProbeDesc(6) = "Grip Temp.,°C" : ProbeDbParam(6) = "GT" : ProbeTextBoxCtrl(6) = tbGT : ProbeParamLen(6) = 12
            ProbeDesc(7) = "Temp. Scale" : ProbeDbParam(7) = "TS" : ProbeTextBoxCtrl(7) = tbTS : ProbeParamLen(7) = 12
            ProbeDesc(8) = "Sens. R0(Ohms)" : ProbeDbParam(8) = "R0" : ProbeTextBoxCtrl(8) = tbR0 : ProbeParamLen(8) = 16
            ProbeDesc(9) = "Sens. Alpha" : ProbeDbParam(9) = "AL" : ProbeTextBoxCtrl(9) = tbAL : ProbeParamLen(9) = 16
            ProbeDesc(10) = "Sens. Delta" : ProbeDbParam(10) = "DE" : ProbeTextBoxCtrl(10) = tbDE : ProbeParamLen(10) = 16
            ProbeDesc(11) = "Sens. A4" : ProbeDbParam(11) = "A4" : ProbeTextBoxCtrl(11) = tbA4 : ProbeParamLen(11) = 16
            ProbeDesc(12) = "Sens. C4" : ProbeDbParam(12) = "C4" : ProbeTextBoxCtrl(12) = tbC4 : ProbeParamLen(12) = 16
            ProbeDesc(13) = "A/D R-Span Coeff." : ProbeDbParam(13) = "RS" : ProbeTextBoxCtrl(13) = tbRS : ProbeParamLen(13) = 16
            ProbeDesc(14) = "A/D R-Zero Coeff." : ProbeDbParam(14) = "RZ" : ProbeTextBoxCtrl(14) = tbRZ : ProbeParamLen(14) = 16
            ProbeDesc(15) = "A/D C-Span Coeff." : ProbeDbParam(15) = "CS" : ProbeTextBoxCtrl(15) = tbCS : ProbeParamLen(15) = 16
            ProbeDesc(16) = "A/D C-Zero Coeff." : ProbeDbParam(16) = "CZ" : ProbeTextBoxCtrl(16) = tbCZ : ProbeParamLen(16) = 16
            'Irtd standard resitor is now used as fixed resistor with temp. offset adjust.
            ProbeDesc(17) = "A/D Temp. Coeff." : ProbeDbParam(17) = "TC" : ProbeTextBoxCtrl(17) = tbTC : ProbeParamLen(17) = 16
            ProbeDesc(18) = "A/D Ratio Coeff." : ProbeDbParam(18) = "RA" : ProbeTextBoxCtrl(18) = tbRA : ProbeParamLen(18) = 16
            ProbeDesc(19) = "Line Frequency" : ProbeDbParam(19) = "LF" : ProbeTextBoxCtrl(19) = tbLF : ProbeParamLen(19) = 16
            ProbeDesc(20) = "Address" : ProbeDbParam(20) = "AD" : ProbeTextBoxCtrl(20) = tbAD : ProbeParamLen(20) = 16
            ProbeDesc(21) = "BaudRate" : ProbeDbParam(21) = "BR" : ProbeTextBoxCtrl(21) = tbBR : ProbeParamLen(21) = 16
            ProbeDesc(22) = "Error Flag" : ProbeDbParam(22) = "EF" : ProbeTextBoxCtrl(22) = tbEF : ProbeParamLen(22) = 16
            ProbeDesc(23) = "Identity" : ProbeDbParam(23) = "ID" : ProbeTextBoxCtrl(23) = tbID : ProbeParamLen(23) = 16
            ProbeDesc(24) = "Label" : ProbeDbParam(24) = "LB" : ProbeTextBoxCtrl(24) = tbLB : ProbeParamLen(24) = 16
            ProbeDesc(25) = "Password" : ProbeDbParam(25) = "HD" : ProbeTextBoxCtrl(25) = tbHD : ProbeParamLen(25) = 16
            ProbeDesc(26) = "Terminator" : ProbeDbParam(26) = "XT" : ProbeTextBoxCtrl(26) = tbXT : ProbeParamLen(26) = 16
            ProbeDesc(27) = "Cal. Label" : ProbeDbParam(27) = "CL" : ProbeTextBoxCtrl(27) = tbCL : ProbeParamLen(27) = 16
            ProbeDesc(28) = "User label" : ProbeDbParam(28) = "UL" : ProbeTextBoxCtrl(28) = tbUL : ProbeParamLen(28) = 16

            If ReadSpecificParam Then

                For PageNb = 0 To 28
                    Application.DoEvents()
                    ' DoEvents lets a click on the Stop button run between reads. The flag is
                    ' cleared before returning so the next read is not cancelled by it. Returning
                    ' still runs the Finally, which closes the port.
                    If gStopReadingParameters Then
                        gStopReadingParameters = False
                        MsgBox("Reading parameters process" & vbCrLf & _
                               "stopped by the operator!")
                        Return False
                    End If

                    ' This is an exact string match on the two-letter code. If ReadParam matches
                    ' no entry, nothing is read, no progress is shown and the function still
                    ' returns True.
                    If ProbeDbParam(PageNb) = ReadParam Then
                        RW = PageNb
                        Read_SelectedProbeParameter(ProbeAddress, ProbeDbParam(RW), gsdata)
                        If Len(gsdata) > ProbeParamLen(RW) Then gsdata = Strings.Left(gsdata, ProbeParamLen(RW))
                        ProbeTextBoxCtrl(RW).Text = gsdata
                        If RW = 26 Then
                            'Has not been processed yet, so we process it in the display procedure and
                            '...we save it in MyGripXTDec variable to be compared with other available XTs
                            MyGripXTDec = gsdata
                            If InStr(1, gsdata, "(DEC: 0)") > 0 Then
                                bGripUsingDecXT = True
                            Else
                                bGripUsingDecXT = False
                            End If
                        End If
                        ' Same decoding as in the full read: the first three characters are
                        ' dropped, and a reply shorter than three characters throws into the
                        ' Catch.
                        If RW = 25 Then tbDP.Text = DeCodeIRTDPassWordKey(Mid(gsdata, 4, Len(gsdata) - 3))
                        If RW = 22 Then UpdateStatusLeds(gsdata)
                    End If

                    Application.DoEvents()
                    If gStopReadingParameters Then
                        gStopReadingParameters = False
                        MsgBox("Reading parameters process" & vbCrLf & _
                               "stopped by the operator!")
                        Return False
                    End If
                Next
            Else

                ' The bar takes one step per parameter. With 25 the maximum is 26 and entries 0 to
                ' 25 fill it; with 28 the maximum is 29.
                pbReading.Maximum = MyTotParametersToRead + 1
                pbReading.Value = 0

                For RW = 0 To MyTotParametersToRead
                    ' The stop flag is checked before and after every parameter, so at most one
                    ' read finishes after the operator presses Stop.
                    Application.DoEvents()
                    If gStopReadingParameters Then
                        gStopReadingParameters = False
                        MsgBox("Reading parameters process" & vbCrLf & _
                               "stopped by the operator!")
                        Return False
                    End If

                    'Read a selected IRTD probe parameter
                    Read_SelectedProbeParameter(ProbeAddress, ProbeDbParam(RW), gsdata)
                    ' Replies longer than the field's limit are cut, e.g. a 15-character sensor
                    ' value keeps only its first 12 characters.
                    If Len(gsdata) > ProbeParamLen(RW) Then gsdata = Strings.Left(gsdata, ProbeParamLen(RW))
                    ProbeTextBoxCtrl(RW).Text = gsdata
                    ' The terminator reply is kept for the warning after the loop, which quotes it
                    ' to the operator.
                    If RW = 26 Then
                        'Has not been processed yet, so we process it in the display procedure and
                        '...we save it in MyGripXTDec variable to be compared with other available XTs
                        MyGripXTDec = gsdata
                        If InStr(1, gsdata, "(DEC: 0)") > 0 Then
                            bGripUsingDecXT = True
                        Else
                            bGripUsingDecXT = False
                        End If
                    End If
                    ' Mid drops the first three characters of the reply before decoding, e.g. a
                    ' 10-character reply passes characters 4 to 10. A reply shorter than three
                    ' characters gives Mid a negative length, which throws and ends the read
                    ' through the Catch with False.
                    If RW = 25 Then tbDP.Text = DeCodeIRTDPassWordKey(Mid(gsdata, 4, Len(gsdata) - 3))
                    ' The error flag reply drives the status LEDs directly.
                    If RW = 22 Then UpdateStatusLeds(gsdata)

                    Application.DoEvents()
                    If gStopReadingParameters Then
                        gStopReadingParameters = False
                        MsgBox("Reading parameters process" & vbCrLf & _
                               "stopped by the operator!")
                        Return False
                    End If
                    pbReading.Value = RW + 1
                Next
            End If

            ' This holds the full progress bar for 1.5 s before it is cleared.
            MyDelay(1500)
            pbReading.Value = 0

            ' The warning is shown when entry 26 (XT) was read during this call and its reply
            ' did not contain "(DEC: 0)". With MyTotParametersToRead at 25, or in the
            ' single-parameter mode with another code, entry 26 is not read and no warning is shown.
            If Not bGripUsingDecXT And MyGripXTDec <> "" Then
                MsgBox("The system has detected that a transmission" & vbCrLf _
                     & "termination (XT) character: " & MyGripXTDec & " is being used." & vbCrLf _
                     & "Please set the (XT) parameter to: NONE" & vbCrLf _
                     & "using this utility as soon as possible!", MsgBoxStyle.OkOnly, "IRTD terminator character being used!")
            End If

            'Everythong went well, return true
            Return True

        Catch ex As Exception
            ' Any error shows a message and returns False. The Finally still closes the port.
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, Procedure: ReadAndDisplayCurrentProbeParameters" & vbCrLf _
                & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
            Return False
        Finally
            'Close the probe serial port if possible
            Close_TempProbe_SerialPort()
        End Try

    End Function

End Class

''' <summary>
''' Searches the serial ports, baud rates and bus addresses for up to two IRTD probes, shows what it
''' found, and lets the user make one probe the standard and the other the unit under test.
''' StartAutoSearch runs when the form is shown or on request: it resets the form, runs
''' FindIRTDCurrentComPortAddressAndBaudRate for the scan, then parses the winning
''' "Port=...,Baud=..." text and reopens the serial port at those settings. The scan records its
''' results in the tbProbe1Found/tbProbe2Found text and the detected-address globals, and
''' ExtractFoundComPortAndBaudRate reads the settings back from that text. The stop button sets
''' gStopReadingParameters, which the scan checks after DoEvents at each address.
''' butUseSelectedProbes turns the chosen roles into global addresses and display flags, then closes
''' the form.
''' </summary>
Public Class frmAutoDetectIrtd

    ' #########################################################################################

    Private Sub frmAutoDetectIrtd_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Starts the search as soon as the form first appears, so the user does not have to press
        ' the search button.
        StartAutoSearch()

    End Sub


    ' #########################################################################################
    Public Sub StartAutoSearch()
        '
        ' #########################################################################################
        Dim ThisRsp As String = ""
        Dim StartComPortAndBaudRate As String

        Try
            ' Both displays stay off until butUseSelectedProbes assigns roles again, so the main
            ' form does not show data from probes that are being re-detected.
            gEnableStdDisplay = False
            gEnableUUTDisplay = False
            ' The probe group boxes on the main form stay disabled until the probes have been
            ' chosen again.
            frmMainDisplay.gbxProbe2.Enabled = False
            frmMainDisplay.gbxStatProbe2.Enabled = False
            frmMainDisplay.gbxProbe1.Enabled = False
            frmMainDisplay.gbxStatProbe1.Enabled = False
            frmMainDisplay.lbDeltaLiveDataPage1.Enabled = False
            Me.tbCOMPortsFailedAutoDetect.Visible = False

            Me.tsStatus.Text = ""
            Me.butAutoSearch.Enabled = False
            Me.butStopSearch.Enabled = True
            Me.butUseSelectedProbes.Enabled = False

            ' Clears any stop request left over from an earlier search, so the new scan is not
            ' ended at its first address.
            gStopReadingParameters = False

            ' Keeps the caption in step with the slider, which sets the highest address the scan
            ' will try.
            Me.tbAddr.Text = "Search for Addresses 1 to " & CInt(sldAddress.Value).ToString
            Me.tbProbe1Found.Text = ""
            Me.tbProbe2Found.Text = ""
            Me.swProbe1DisplayChart.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
            Me.swProbe2DisplayChart.InteractionMode = CType(3, NationalInstruments.UI.BooleanInteractionMode)
            Me.tbProbe1Found.Visible = False
            Me.lbProbe1Detected.Visible = False
            Me.tbProbe2Found.Visible = False
            Me.lbProbe2Detected.Visible = False

            Me.gbDisplayChart.Visible = False
            Me.gbStandard.Visible = False
            Me.gbUnderTest.Visible = False
            Me.tbDispHead.Visible = False
            Me.tbStdHead.Visible = False
            Me.tbUUTHead.Visible = False
            ' Clears every role switch and hides it, so only the switches for probes found by this
            ' scan are shown.
            Me.swProbe1DisplayChart.Value = False
            Me.swProbe2DisplayChart.Value = False
            Me.swProbe1Standard.Value = False
            Me.swProbe2Standard.Value = False
            Me.swProbe1UUT.Value = False
            Me.swProbe2UUT.Value = False
            Me.swProbe1DisplayChart.Visible = False
            Me.swProbe2DisplayChart.Visible = False
            Me.swProbe1Standard.Visible = False
            Me.swProbe2Standard.Visible = False
            Me.swProbe1UUT.Visible = False
            Me.swProbe2UUT.Visible = False
            ' #########################################################################################

            ' May detect a probe, after this subroutine, set baud rate and com port
            ' of probe or probes connected
            StartComPortAndBaudRate = FindIRTDCurrentComPortAddressAndBaudRate()
            ' "Cancel" comes only from the last-port prompt; the form closes without scanning, and
            ' the Finally block still runs.
            If StartComPortAndBaudRate = "Cancel" Then
                Me.Close()
                Exit Sub
            End If
            ' Any result other than cNA has the form "Port=COMx,Baud=nnnn". The port is closed and
            ' reopened at those exact settings, so it does not stay at the baud rate the scan
            ' tried last.
            If StartComPortAndBaudRate <> cNA Then
                SetFoundComPortAndBaudRateGlobals(StartComPortAndBaudRate)
                Close_TempProbe_SerialPort()
                ' A reply other than "NoError" leaves the port closed, and the search ends with
                ' only the error box.
                ThisRsp = OpenConfig_TempProbe_SerialPort(gFoundBaudRate, 2000, gFoundComPort)
                If ThisRsp <> "NoError" Then
                    Close_TempProbe_SerialPort()
                    MsgBox("Error occurred while trying to configure serial port in" & vbCrLf &
                           "frmAutoDetectIrtd.vb, Procedure: StartAutoSearch", vbOKOnly, "Error configuring serial port")
                    Exit Sub
                Else
                    ' Delay to give the serial port a chance to come up.
                    MyDelay(300)  ' # milliseconds
                End If
            End If
            ' With only probe 1 found, probe 1's chart switch gets mode 0 here, because the
            ' two-probe branch of the scan never ran to do it.
            If Me.swProbe1DisplayChart.Visible = True And Me.swProbe2DisplayChart.Visible = False Then
                Me.swProbe1DisplayChart.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
            End If


            ' cNA covers several cases: a stop with nothing found, no reply at any port or rate,
            ' or an error caught inside the scan. A single message therefore names all of them.
            If StartComPortAndBaudRate = cNA Then
                MsgBox("User cancelled the auto search OR" & vbCrLf &
               "No connected IRTD probe(s) were found OR" & vbCrLf &
               "Multiple probes are connected having same address." & vbCrLf &
               "Check IRTD connections, COM ports, duplicate addresses and related hardware.")
                Exit Sub
            End If
        Catch ex As Exception
            ' Exceptions are shown to the user and not rethrown, so the calling event handler
            ' always returns normally.
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: StartAutoSearch" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        Finally
            ' Runs on every exit, including Exit Sub and the early Close, so the buttons never
            ' stay stuck in their searching state.
            Me.butUseSelectedProbes.Enabled = True
            Me.butAutoSearch.Enabled = True
            Me.butStopSearch.Enabled = False
        End Try
    End Sub

    ' #########################################################################################

    Public Sub SetFoundComPortAndBaudRateGlobals(ByVal MyFoundSettings As String)

        ' #########################################################################################
        Dim myString() As String

        Try

            ' Expects at least two comma-separated fields, each with a 5-character prefix. For
            ' example, "Port=COM3,Baud=9600" splits into "Port=COM3" and "Baud=9600".
            myString = MyFoundSettings.Split(",")
            ' Mid from character 6 for Len-5 characters drops the "Port=" prefix: "Port=COM3" has
            ' 9 characters, so Mid(...,6,4) gives "COM3". The baud line works the same way:
            ' "Baud=9600" gives "9600".
            gFoundComPort = Mid(myString(0), 6, Len(myString(0)) - 5)
            gFoundBaudRate = Mid(myString(1), 6, Len(myString(1)) - 5)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: SetFoundComPortAndBaudRateGlobals" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub


    ' #########################################################################################

    Public Function ExtractFoundComPortAndBaudRate() As String

        ' #########################################################################################
        Dim MyFoundSettings As String = Me.tbProbe1Found.Text
        ' Reads its result only from the probe 1 text built by the scan, so it returns settings
        ' only after a first probe has been found.
        Dim MyRsp() As String

        Try
            ' The empty check and both markers keep the split below from running on text the scan
            ' did not build. Without them the caller gets cNA.
            If MyFoundSettings <> "" And InStr(MyFoundSettings, "Port=") > 0 And
               InStr(MyFoundSettings, "Baud=") > 0 Then
                MyRsp = MyFoundSettings.Split(",")
                ' Keeps only the first two fields, Port and Baud. Address, S/N and FW4 are
                ' dropped, so the result fits SetFoundComPortAndBaudRateGlobals.
                Return (MyRsp(0) & "," & MyRsp(1))
            Else
                Return cNA
            End If
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: ExtractFoundComPortAndBaudRate" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
            Return cNA
        End Try
    End Function

    ' #########################################################################################

    Public Sub LoadOrSaveLastComPortUsed(ByVal oper As String)

        ' #########################################################################################

        Try
            ' UCase makes the operation name case-insensitive. Any value other than LOAD or SAVE
            ' does nothing.
            Select Case UCase(oper)
                Case = "LOAD"
                    ' A saved value is accepted only if it contains "COM" and has at least 4
                    ' characters, e.g. "COM1". Anything else, including an empty setting, leaves
                    ' gLastComPortUsed as "".
                    If InStr(My.Settings.LastComPortUsed, "COM") > 0 And
                        Len(My.Settings.LastComPortUsed) >= 4 Then
                        gLastComPortUsed = My.Settings.LastComPortUsed
                    Else
                        gLastComPortUsed = ""
                    End If
                Case = "SAVE"
                    ' Saved at once, so the port is remembered even if the application ends before
                    ' closing normally.
                    My.Settings.LastComPortUsed = gLastComPortUsed
                    My.Settings.Save()
            End Select

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: LoadOrSaveLastComPortUsed" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub


    ' #########################################################################################

    Public Function FindIRTDCurrentComPortAddressAndBaudRate() As String

        '  In the MS Windows, device manager, comm ports(COM and LPT), select
        ' "Silicon Labs CP210x USB to UART Bridge (COMx)" and click the right hand
        ' mouse button. Next, on the menu which appears, select properties.
        ' On the tab window, click on the Port Settings tab. See the
        ' bits per second displayed on this tab. Lastly, go to the locate ports
        ' tab. Here, you can double up on com ports, ie: a actual serial port
        ' and a virtual or USB to Serial port. To resolve this conflict,
        ' select one of the two ports and set the com port number to another
        ' comm port. There can be only one com port number for each device.
        ' ----------------------------------------------------------------
        ' After the connected IRTD probes are detected
        ' or the probe is connected manually, the new probe
        ' needs to be set to a address that is not already used
        ' or the same as and existing probe
        ' #####################################################################################################

        Dim AddressValue As Integer = 0
        Dim CurrentAddress As String = ""
        Dim BaudRateCounter As Integer = 0
        Dim BaudRate As String = ""
        Dim ThisRsp As String = ""
        Dim TryAddr4 As String = ""
        ' Tried in this order, fastest first, one full pass over all ports per rate. The strings
        ' are passed as they are, leading zeros included.
        Dim IRTDBaudRateSearchList() As String = {"9600", "4800", "2400", "1200", "0600", "0300"}
        Dim SerialNumber As String = ""
        Dim ProbeFoundCount As Integer = 0
        Dim FirstIRTD_FoundComPort As String = ""
        Dim FirstIRTD_FoundAddress As String = ""
        Dim MyIRTDStartingComPort As String = ""
        Dim UseLastComPortUsed As Boolean = False
        Dim ComPortsList As New List(Of String)
        Dim XferCode As Integer
        Dim FoundPort As Integer

        ' #####################################################################################################
        Try

            ' The sort is by string, so "COM10" comes before "COM2". Ports are tried in that
            ' order.
            ComPortsList = My.Computer.Ports.SerialPortNames.ToList
            ComPortsList.Sort()
            LoadOrSaveLastComPortUsed("LOAD")
            UseLastComPortUsed = False
            ' Asks only when a usable last port was loaded. Cancel returns "Cancel", which makes
            ' StartAutoSearch close the form.
            If InStr(gLastComPortUsed, "COM") > 0 And Len(gLastComPortUsed) > 3 Then
                XferCode = MsgBox("Last serial port used was: " & gLastComPortUsed & vbCrLf &
                                  "Do you want to use this port" & vbCrLf &
                                  "for the IRTD search process?", vbYesNoCancel, "Use last serial port detected?")
                If XferCode = vbYes Then
                    UseLastComPortUsed = True
                ElseIf XferCode = vbNo Then
                    UseLastComPortUsed = False
                Else
                    Return "Cancel"
                End If
            End If

            ' Ports that fail to open are added to this list during the scan;
            ' butViewHideCOMPortsFailed shows or hides it.
            Me.tbCOMPortsFailedAutoDetect.Text = ""
            Me.gbAutoDetect.Visible = True
            ' The outer loop steps through the baud list; the inner loop visits every listed port
            ' at that rate.
            BaudRateCounter = 0
            Do
                ' find port(s)
                For FoundPort = 0 To ComPortsList.Count - 1

                    ' If the user chose the last-used port, every iteration opens that same port,
                    ' so the port loop simply repeats it as many times as there are ports.
                    If ProbeFoundCount = 1 Or UseLastComPortUsed = True Then
                        MyIRTDStartingComPort = gLastComPortUsed
                    ElseIf UseLastComPortUsed = False Then
                        MyIRTDStartingComPort = ComPortsList(FoundPort)
                    End If

                    Me.tbComPort.Text = MyIRTDStartingComPort
                    ' BaudRateCounter stays within 0 to 5, the six entries of the list, because
                    ' the Loop Until ends the loop when it passes 5.
                    BaudRate = IRTDBaudRateSearchList(BaudRateCounter)
                    Me.tbBaudRate.Text = BaudRate

                    ' Closing first means the open call always starts from a closed port, whatever
                    ' the previous iteration left behind.
                    Close_TempProbe_SerialPort()
                    ThisRsp = OpenConfig_TempProbe_SerialPort(BaudRate, 2000, MyIRTDStartingComPort)
                    ' A port that cannot be opened is logged, and the loop moves on to the next
                    ' port; after the last port, to the next baud rate. The search gives up only
                    ' when the last port fails at the slowest rate.
                    If ThisRsp = "ERR" And ComPortsList.Count > 1 And FoundPort <> ComPortsList.Count - 1 Then
                        Me.tbCOMPortsFailedAutoDetect.Text = Me.tbCOMPortsFailedAutoDetect.Text & MyIRTDStartingComPort & vbCrLf
                        Me.tsStatus.Text = "Alert! " & MyIRTDStartingComPort & " could not be configured during auto search "
                    ElseIf ThisRsp = "ERR" And (ComPortsList.Count = 1 Or FoundPort = ComPortsList.Count - 1) Then
                        Me.tbCOMPortsFailedAutoDetect.Text = Me.tbCOMPortsFailedAutoDetect.Text & MyIRTDStartingComPort & vbCrLf
                        Me.tsStatus.Text = "Alert! " & MyIRTDStartingComPort & " could not be configured during auto search "
                        ' At the last port, the loop goes on to the next baud rate; at the slowest
                        ' rate the whole search ends with cNA.
                        Close_TempProbe_SerialPort()
                        If BaudRateCounter = IRTDBaudRateSearchList.Length - 1 Then Return cNA
                    Else
                        ' Delay to give the serial port a chance to come up.
                        MyDelay(300)  ' # milliseconds

                        ' scan addresses
                        For AddressValue = 1 To CInt(sldAddress.Value)
                            ' Lets the form handle clicks during the scan, so butStopSearch_Click
                            ' can set the flag that is checked next.
                            System.Windows.Forms.Application.DoEvents()
                            ' user can click one of the form buttons to stop scan
                            If gStopReadingParameters = True Then
                                gStopReadingParameters = False
                                ' A stop returns whatever has been found so far: the probe 1
                                ' settings, or cNA if nothing was found yet.
                                Return ExtractFoundComPortAndBaudRate()
                            End If
                            ' address must be two digits!
                            If AddressValue < 10 Then
                                ' Pads to two digits: 5 becomes "05", while 12 stays "12".
                                CurrentAddress = "0" & AddressValue
                            Else
                                CurrentAddress = AddressValue
                            End If
                            Me.tbAddress.Text = CurrentAddress
                            Read_ProbeAddress(CurrentAddress, TryAddr4)
                            ' "-999.999" in TryAddr4 means no probe answered at this address. Any
                            ' other value counts as a probe, and that value is stored as the
                            ' probe's address.
                            If TryAddr4 <> "-999.999" Then
                                ProbeFoundCount = ProbeFoundCount + 1
                                If ProbeFoundCount = 1 Then
                                    FirstIRTD_FoundComPort = MyIRTDStartingComPort
                                    FirstIRTD_FoundAddress = TryAddr4
                                    ' The first port that answers is saved as the last port used,
                                    ' so the next search can offer it at the prompt.
                                    gLastComPortUsed = MyIRTDStartingComPort
                                    Call LoadOrSaveLastComPortUsed("SAVE")
                                End If
                                ' read this probes serial number
                                SerialNumber = ReadIrtdProbeLabel(CurrentAddress)
                                If ProbeFoundCount = 1 Then
                                    Me.gbDisplayChart.Visible = True
                                    Me.tbDispHead.Visible = True
                                    Me.gbStandard.Visible = True
                                    Me.tbStdHead.Visible = True
                                    Me.lbProbe1Detected.Visible = True
                                    Me.tbProbe1Found.Visible = True

                                    ' set globals for firmware is Rev 4 or higher true or false here
                                    Read_CheckFirmwareRevision4OrHigherTF(TryAddr4, gProbe1STDFW4)

                                    ' Builds "Port=...,Baud=...,Address=...,S/N=...,FW4=...". The
                                    ' field order must stay this way, because
                                    ' ExtractFoundComPortAndBaudRate takes the first two fields by
                                    ' position.
                                    Me.tbProbe1Found.Text = "Port=" & FirstIRTD_FoundComPort &
                                    ",Baud=" & BaudRate & ",Address=" &
                                    TryAddr4 & ",S/N=" & SerialNumber & ",FW4=" & gProbe1STDFW4
                                    ' By default the first probe found is the standard and is
                                    ' shown on the chart.
                                    Me.swProbe1DisplayChart.Value = True
                                    Me.swProbe1Standard.Value = True
                                    Me.swProbe1DisplayChart.Visible = True
                                    Me.swProbe1Standard.Visible = True
                                    gProbe1DetectedAddr = TryAddr4
                                ElseIf ProbeFoundCount = 2 Then
                                    ' With two probes found, both chart switches get interaction
                                    ' mode 0.
                                    Me.swProbe1DisplayChart.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
                                    Me.swProbe2DisplayChart.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
                                    Me.gbUnderTest.Visible = True
                                    Me.tbUUTHead.Visible = True
                                    Me.lbProbe2Detected.Visible = True
                                    Me.tbProbe2Found.Visible = True

                                    ' set globals for firmware is Rev 4 or higher true or false here
                                    Read_CheckFirmwareRevision4OrHigherTF(TryAddr4, gProbe2UUTFW4)

                                    ' Probe 2 was found on the same port and baud rate as probe 1,
                                    ' so it uses the same Port value.
                                    Me.tbProbe2Found.Text = "Port=" & FirstIRTD_FoundComPort &
                                    ",Baud=" & BaudRate & ",Address=" &
                                    TryAddr4 & ",S/N=" & SerialNumber & ",FW4=" & gProbe2UUTFW4
                                    Me.swProbe2DisplayChart.Value = True
                                    Me.swProbe2UUT.Value = True
                                    Me.swProbe2DisplayChart.Visible = True
                                    Me.swProbe2Standard.Visible = True
                                    Me.swProbe1UUT.Visible = True
                                    Me.swProbe2UUT.Visible = True
                                    gProbe2DetectedAddr = TryAddr4
                                End If
                                ' After the first probe the address scan keeps going; the return
                                ' below runs only when a second probe is found, so at most two
                                ' probes are recorded.
                                If ProbeFoundCount = 1 Then
                                    ' keep scanning for a second probe
                                    Continue For
                                ElseIf ProbeFoundCount = 2 Then

                                Else

                                End If
                                ' return the port and baud rate once the second probe is found
                                Return ExtractFoundComPortAndBaudRate()
                            Else
                                ' No probe at this address!
                                System.Windows.Forms.Application.DoEvents()
                                ' The stop flag is also checked when no probe answers, so a stop
                                ' takes effect at the next address.
                                If gStopReadingParameters = True Then
                                    gStopReadingParameters = False
                                    Return ExtractFoundComPortAndBaudRate()
                                End If
                            End If
                            ' --------------------------------------------------------------------------
                        Next AddressValue
                        ' After a full address scan, one probe is enough to end the search on this
                        ' port. With none, the next port or baud rate is tried.
                        If ProbeFoundCount = 1 Then
                            Me.tsStatus.Text = "No other IRTD probes found at " &
                                "Port=" & MyIRTDStartingComPort & ", Baud Rate=" & BaudRate
                            Return ExtractFoundComPortAndBaudRate()
                        End If
                    End If
                Next FoundPort
                ' Six baud rates give six passes: the loop ends when the counter reaches 6.
                BaudRateCounter = BaudRateCounter + 1
            Loop Until BaudRateCounter > 5

            ' Also reached when no serial ports exist, because each pass then has no ports to
            ' visit.
            Return cNA   ' no probe found at any address
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: FindIRTDCurrentComPortAddressAndBaudRate" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
            Return cNA
        Finally
            ' Hides the progress box on every exit, including returns and errors.
            Me.gbAutoDetect.Visible = False
        End Try
    End Function

    Private Sub butStartSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAutoSearch.Click
        Try
            ' Disabled right away to prevent a second click during the scan; StartAutoSearch turns
            ' it back on in its Finally block.
            Me.butAutoSearch.Enabled = False
            StartAutoSearch()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: butStartSearch_Click" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub butStopSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStopSearch.Click
        Try
            Me.butAutoSearch.Enabled = True
            ' Only requests a stop; the scan checks this flag at its next address and then clears
            ' it.
            gStopReadingParameters = True

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: butStopSearch_Click" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub SelectProbeStandard(sender As Object, e As EventArgs) Handles swProbe2Standard.Click,
        swProbe1Standard.Click
        ' Both switches share this handler, so the switch's Name decides which role change to
        ' make.
        Dim swStd As NationalInstruments.UI.WindowsForms.Switch = sender

        Try
            Select Case swStd.Name
                Case = "swProbe1Standard"
                    ' With only probe 1 found, probe 1 always stays the standard.
                    If Me.swProbe2Standard.Visible = False Then
                        Me.swProbe1Standard.Value = True
                        Me.swProbe2Standard.Value = False
                    ElseIf Me.swProbe2Standard.Visible = True Then
                        ' With two probes, the roles stay exclusive: making probe 1 the standard
                        ' makes probe 2 the unit under test.
                        Me.swProbe2Standard.Value = False
                        Me.swProbe2UUT.Value = True
                        Me.swProbe1Standard.Value = True
                        Me.swProbe1UUT.Value = False
                    End If
                Case = "swProbe2Standard"
                    ' This does nothing when no second probe was found, since its switch is hidden
                    ' then.
                    If Me.swProbe2Standard.Visible = True Then
                        Me.swProbe2Standard.Value = True
                        Me.swProbe2UUT.Value = False
                        Me.swProbe1Standard.Value = False
                        Me.swProbe1UUT.Value = True
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: SelectProbeStandard" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub SelectUnderTest(sender As Object, e As EventArgs) Handles swProbe2UUT.Click,
        swProbe1UUT.Click
        ' Mirror of SelectProbeStandard: choosing a probe as unit under test makes the other probe
        ' the standard.
        Dim swUut As NationalInstruments.UI.WindowsForms.Switch = sender

        Try
            Select Case swUut.Name
                Case = "swProbe1UUT"
                    ' With only one probe found, that probe alone takes the unit-under-test role.
                    If Me.swProbe2UUT.Visible = False Then
                        Me.swProbe1UUT.Value = True
                        Me.swProbe2UUT.Value = False
                    ElseIf Me.swProbe2UUT.Visible = True Then
                        Me.swProbe2Standard.Value = True
                        Me.swProbe2UUT.Value = False
                        Me.swProbe1Standard.Value = False
                        Me.swProbe1UUT.Value = True
                    End If
                Case = "swProbe2UUT"
                    If Me.swProbe2UUT.Visible = True Then
                        Me.swProbe2Standard.Value = False
                        Me.swProbe2UUT.Value = True
                        Me.swProbe1Standard.Value = True
                        Me.swProbe1UUT.Value = False
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: SelectUnderTest" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub butUseSelectedProbes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butUseSelectedProbes.Click

        Try
            ' A probe with its chart switch off is left out: neither its address nor a display
            ' flag is set.
            If Me.swProbe1DisplayChart.Value = True And Me.swProbe1Standard.Value = True And
               Me.swProbe1UUT.Value = False Then
                gProbe1StdAddr = gProbe1DetectedAddr
                gEnableStdDisplay = True
            ElseIf Me.swProbe1DisplayChart.Value = True And Me.swProbe1Standard.Value = False And
                Me.swProbe1UUT.Value = True Then
                ' The probe 1 address goes into gProbe2UUTAddr, because the globals are named by
                ' role, not by which probe was found first.
                gProbe2UUTAddr = gProbe1DetectedAddr
                gEnableUUTDisplay = True
            End If
            ' Runs after the probe 1 block, so if both blocks match, probe 2's address is the one
            ' left in the global.
            If Me.swProbe2DisplayChart.Value = True And Me.swProbe2Standard.Value = True And
               Me.swProbe2UUT.Value = False Then
                gProbe1StdAddr = gProbe2DetectedAddr
                gEnableStdDisplay = True
            ElseIf Me.swProbe2DisplayChart.Value = True And Me.swProbe2Standard.Value = False And
                Me.swProbe2UUT.Value = True Then
                gProbe2UUTAddr = gProbe2DetectedAddr
                gEnableUUTDisplay = True
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: butUseSelectedProbes_Click" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        Finally
            ' Runs even after an error: the form closes, and the main menu shows the live-data
            ' item highlighted in cyan with the others in slate gray.
            Me.Close()
            frmMainDisplay.TrendsStatisticsToolStripMenuItem.BackColor = Color.SlateGray
            frmMainDisplay.LiveDataToolStripMenuItem.BackColor = Color.Cyan
            frmMainDisplay.SettingsToolStripMenuItem.BackColor = Color.SlateGray
            frmMainDisplay.FindProbesToolStripMenuItem.BackColor = Color.SlateGray
            frmMainDisplay.LogFileToolStripMenuItem.BackColor = Color.SlateGray
            frmMainDisplay.AlarmsToolStripMenuItem.BackColor = Color.SlateGray
        End Try
    End Sub

    Private Sub sldAddress_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles sldAddress.AfterChangeValue
        Try
            ' CInt rounds the slider's numeric value to the whole address shown and used by the
            ' scan loop.
            Me.tbAddr.Text = "Search for Addresses 1 to " & CInt(sldAddress.Value).ToString
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: sldAddress_AfterChangeValue" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub


    Private Sub DisableCursor(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbComPort.GotFocus, tbDetectingProbes.GotFocus,
        tbBaudRate.GotFocus, tbAddress.GotFocus, tbFirstLabel.GotFocus
        Try
            ' The cast assumes that every control wired to this handler is a TextBox. HideCaret
            ' hides the text cursor in these display-only boxes when they gain focus.
            Call HideCaret(CType(sender, TextBox).Handle)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: DisableCursor" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

    Private Sub tbFirstLabel_Click(sender As Object, e As EventArgs) Handles tbFirstLabel.Click
        Try
            ' Clearing the saved port makes the next LOAD set gLastComPortUsed to "", so the next
            ' search skips the last-port prompt and scans all ports.
            My.Settings.LastComPortUsed = ""
            My.Settings.Save()

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmAutoDetectIrtd.vb, Procedure: tbFirstLabel_Click" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try

    End Sub

    Private Sub butViewHideCOMPortsFailed_Click(sender As Object, e As EventArgs) Handles butViewHideCOMPortsFailed.Click
        Dim tb As TextBox

        Try
            tb = tbCOMPortsFailedAutoDetect
            ' Switches between a tall list and a one-line box. Both end at the same bottom edge:
            ' 19 + 212 = 231 and 209 + 22 = 231.
            If tb.Visible = False Then
                ' make tb the size of the max number of ports
                tb.Width = 98
                tb.Height = 212
                tb.Location = New System.Drawing.Point(360, 19)
                tb.Visible = True
                tb.Refresh()
            Else
                tb.Visible = False
                tb.Width = 98
                tb.Height = 22
                tb.Location = New System.Drawing.Point(360, 209)
                tb.Refresh()
            End If
            tb = Nothing
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf &
                            "frmReadProbes.vb, Procedure: butViewHideCOMPortsFailed_Click" & vbCrLf &
                            "Err message: " & ex.Message.ToString(), ex.GetType().ToString())
        End Try
    End Sub

End Class

Option Strict Off
Option Explicit On
Imports System.Math
Imports NationalInstruments.Visa
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Serial driver for the probes. Every routine works on the shared session gSerialSesTempProbe: it
''' sends "#" + address + command + CR, waits a delay that depends on the baud rate, then reads the
''' reply.
''' </summary>
Module modInstrumentsDrv

    ''' <summary>
    ''' Opens a session only if no usable one exists. Returns "NoError" or "ERR". On "ERR" the port
    ''' has already been closed, so it is not left held.
    ''' </summary>
    Function OpenConfig_TempProbe_SerialPort(ByVal MyBaudRate As Integer, _
            ByVal MyTimeoutMillisec As Integer, ByVal MyComPortNum As String) As String

        Dim AvailTest As Integer

        OpenConfig_TempProbe_SerialPort = "NoError"

        Try
            'check if pointer is already defined or not
            If Not gSerialSesTempProbe Is Nothing Then
                'check if already open
                Try
                    ' If this call throws, the session is treated as dead. It is disposed and
                    ' cleared so that a fresh one is opened below.
                    AvailTest = gSerialSesTempProbe.BytesAvailable
                Catch Ex As Exception
                    gSerialSesTempProbe.Dispose()
                    gSerialSesTempProbe = Nothing
                End Try
            End If

            'open if not open
            If gSerialSesTempProbe Is Nothing Then

                gSerialSesTempProbe = New SerialSession(MyComPortNum)

                gSerialSesTempProbe.FormattedIO.WriteBufferSize = 1024
                gSerialSesTempProbe.FormattedIO.ReadBufferSize = 1024
                ' These settings apply only to a newly created session. An existing working
                ' session keeps the rate and timeout it was opened with, so a caller that needs a
                ' different baud rate must close first.
                gSerialSesTempProbe.BaudRate = MyBaudRate
                gSerialSesTempProbe.DataBits = 8
                gSerialSesTempProbe.StopBits = CType(0, Ivi.Visa.SerialStopBitsMode)
                gSerialSesTempProbe.Parity = Ivi.Visa.SerialParity.None
                gSerialSesTempProbe.TimeoutMilliseconds = MyTimeoutMillisec

                OpenConfig_TempProbe_SerialPort = "NoError"

            Else
                OpenConfig_TempProbe_SerialPort = "NoError"
            End If

        Catch ex As Exception
            ' Closing here releases the port so a later open can use it again.
            Close_TempProbe_SerialPort()
            OpenConfig_TempProbe_SerialPort = "ERR"
            Exit Function 'JIC
        End Try

    End Function

    ''' <summary>
    ''' Sends LB and reads a fixed 16 characters. Returns the trimmed last 5 characters. Returns
    ''' "Error" when the write fails, when "LB=" is absent, or when fewer than 16 characters remain.
    ''' </summary>
    Function ReadIrtdProbeLabel(ByVal addr As String) As String

        Dim ReadResults As String
        Dim FoundLBatLoc4 As Integer

        ' Empty means the write succeeded. Any other value ends the function early.
        ReadResults = ""

        Try
            ' Discards stale input so the read below sees only the reply to this command.
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'add LB command to get label back from IRTD probe
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "LB" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            ReadResults = "Error"
        End Try

        If ReadResults <> "" Then
            ReadIrtdProbeLabel = ReadResults
            Exit Function 'JIC
        End If

        Application.DoEvents()

        MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Application.DoEvents()

        Try
            ReadResults = gSerialSesTempProbe.RawIO.ReadString(16)
            ' After this flush the first character is checked. Only a first character from the
            ' listed set is kept; any other is dropped. An empty reply passes, since InStr finds
            ' an empty string at position 1.
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'strip out initial carriage returns at times frobbing data: 
            If InStr(1, "ABCDEFGHILRTUVX", Left$(ReadResults, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off

                'strips out first char if not a letter (first char sometimes a CR in frob)
                ReadResults = Mid$(ReadResults, 2, Len(ReadResults) - 1)

            End If

            FoundLBatLoc4 = InStr(1, ReadResults, "LB=", CompareMethod.Binary)

            If FoundLBatLoc4 > 0 Then
                'out message we received correctly for position 4
                If Len(ReadResults) >= 16 Then
                    ' Example: a 16-character reply gives its last 5 characters with spaces
                    ' trimmed. If the first character was dropped above, only 15 remain and the
                    ' result is "Error".
                    ReadResults = Trim(Right$(ReadResults, 5))
                Else
                    'frobbed response sometime
                    ReadResults = "Error"
                End If
            Else
                'something went wrong skip reading label all together & moveon
                ReadResults = "Error"
            End If

            'OK if we got this far we ok
            'now return working LB string value if readresults does not equal Error
            ReadIrtdProbeLabel = ReadResults


        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            ReadResults = "Error"
            ReadIrtdProbeLabel = ReadResults
        End Try

    End Function

    ''' <summary>
    ''' Same exchange as ReadIrtdProbeLabel but with UL. Returns the trimmed last 13 of the 16
    ''' characters read, or "Error".
    ''' </summary>
    Function ReadIrtdProbeUserLabel(ByVal addr As String) As String

        Dim ReadResults As String
        Dim FoundULatLoc4 As Integer

        ReadResults = ""

        Try
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'add UL command to get user label back from IRTD probe
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "UL" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            ReadResults = "Error"
        End Try

        If ReadResults <> "" Then
            ReadIrtdProbeUserLabel = ReadResults
            Exit Function 'JIC
        End If

        Application.DoEvents()

        MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Application.DoEvents()

        Try
            ReadResults = gSerialSesTempProbe.RawIO.ReadString(16)
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'strip out initial carriage returns at times frobbing data: 
            If InStr(1, "ABCDEFGHILRTUVX", Left$(ReadResults, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off

                'strips out first char if not a letter (first char sometimes a CR in frob)
                ReadResults = Mid$(ReadResults, 2, Len(ReadResults) - 1)

            End If

            FoundULatLoc4 = InStr(1, ReadResults, "UL=", CompareMethod.Binary)

            If FoundULatLoc4 > 0 Then
                'out message we received correctly for position 4
                If Len(ReadResults) >= 16 Then
                    ReadResults = Trim(Right$(ReadResults, 13))
                Else
                    'frobbed response sometime
                    ReadResults = "Error"
                End If
            Else
                'something went wrong skip reading label all together & moveon
                ReadResults = "Error"
            End If

            'OK if we got this far we ok
            'now return working UL string value if readresults does not equal Error

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            ReadResults = "Error"
            ReadIrtdProbeUserLabel = ReadResults
        End Try

        'Now return the results
        ReadIrtdProbeUserLabel = ReadResults

    End Function

    ''' <summary>
    ''' Asks the probe at TryPrbAddr for its address. PrbAddrReturned gets two digits, or the
    ''' sentinel "-999.999" on any failure.
    ''' </summary>
    Sub Read_ProbeAddress(ByVal TryPrbAddr As String, ByRef PrbAddrReturned As String)

        Dim TempString As String
        Dim TempString2 As String

        TempString = ""
        TempString2 = ""

        System.Windows.Forms.Application.DoEvents()

        Try
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'add AD command to get address back from IRTD probe
            TempString = "#" & TryPrbAddr & "AD"
            gSerialSesTempProbe.FormattedIO.Write(TempString & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbAddrReturned = "-999.999"
            Exit Sub
        End Try

        'many other disturbances to the serial port happen, at times we cannot delay and
        'use enough from what appears like the Application.doEvents interrupting the I/O
        'we must use MyDelay and only get Application.DoEvents if lots of command entries and
        'When Tight speed is not necessary here.  We need to mask the I/O from potentially
        'and likely having other "stuff" on the serial line that would potentially disturb the I/O.
        'so, we need a delay to be sure we have emptied the serial port buffers and we wait
        'enough for the EE that is on the RS232 line to respond to our commands rather than
        'being corrupted by other items on the line being disturbed by the
        'potentially to often system.windows.forms.application.doevents
        'we can delay a few ms and prevent disturbing 
        'the serial line with a MyDelay for timing purposes
        MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Try
            ' Reads whatever has arrived after the delay rather than a fixed count, so a reply
            ' still in transit comes back cut short.
            TempString2 = gSerialSesTempProbe.RawIO.ReadString(CLng(gSerialSesTempProbe.BytesAvailable))
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'strip out initial carriage returns...
            If InStr(1, "ABCDEFGHILRTUVX", Left$(TempString2, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off
                TempString2 = Mid$(TempString2, 2, Len(TempString2) - 1)
            End If

            ' The address is characters 15 and 16 of the reply after the first-character strip.
            ' And does not short-circuit, so the check runs even without "AD". A short reply
            ' yields fewer than two characters and fails that check.
            If InStr(1, TempString2, "AD", CompareMethod.Binary) > 0 And CheckIsProbeAddressValid(Mid$(TempString2, 15, 2)) Then
                PrbAddrReturned = Mid$(TempString2, 15, 2)
            Else
                PrbAddrReturned = "-999.999"
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbAddrReturned = "-999.999"
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' True only for exactly two decimal digits with a value from 1 to 99. For example, "07"
    ''' passes, while "00", "7", "7A" and "100" fail.
    ''' </summary>
    Function CheckIsProbeAddressValid(ByVal MyAddr2digs As String) As Boolean

        Dim Addrlen_Digit01, Addrlen_Digit02
        
        Try

            If Len(MyAddr2digs) <> 2 Then
                CheckIsProbeAddressValid = False
                Exit Function
            End If

            ' Each InStr gives 0 when that character is not a digit.
            Addrlen_Digit01 = InStr(1, "0123456789", Left$(MyAddr2digs, 1), CompareMethod.Binary)
            Addrlen_Digit02 = InStr(1, "0123456789", Right$(MyAddr2digs, 1), CompareMethod.Binary)

            If IsDBNull(Addrlen_Digit01) Or IsDBNull(Addrlen_Digit02) Then
                CheckIsProbeAddressValid = False
                Exit Function
            End If

            'Check for addr=1 thru 99 OK
            If Addrlen_Digit01 > 0 And Addrlen_Digit02 > 0 Then
                'Addr=01 thru 99

                'Make sure its >= 1 and <= 99 allow zero lead
                'addresses
                If (Val(MyAddr2digs) >= 1 And Val(MyAddr2digs) <= 99) Then
                    CheckIsProbeAddressValid = True
                    Exit Function
                Else
                    CheckIsProbeAddressValid = False
                    Exit Function
                End If

            Else
                CheckIsProbeAddressValid = False
                Exit Function
            End If


        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
             "modInstrumentsDrv.vb, Procedure: CheckIsProbeAddressValid" & vbCrLf & _
             "Err message: " & ex.Message.ToString, _
             ex.GetType().ToString)
            CheckIsProbeAddressValid = False
            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' Sends "#" + address + PrbParamVal as one command and reads no reply, so "NoError" only means
    ''' the write went out. Returns "-999.999" when the write throws.
    ''' </summary>
    Function Set_IrtdParameter(ByVal TryPrbAddr As String, ByVal PrbParamVal As String) As String

        Dim TempString As String

        TempString = ""

        System.Windows.Forms.Application.DoEvents()


        Try
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'send parameter command to IRTD probe
            TempString = "#" & TryPrbAddr & PrbParamVal
            gSerialSesTempProbe.FormattedIO.Write(TempString & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
            Set_IrtdParameter = "NoError"

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            Set_IrtdParameter = "-999.999"
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Returns the raw reply to MyCmdRead with only the first-character strip applied, or "ERR".
    ''' The content of the reply is not checked.
    ''' </summary>
    Sub Read_SelectedProbeParameter(ByVal TryPrbAddr As String, ByVal MyCmdRead As String, ByRef PrbParamReturned As String)

        Dim TempString As String

        TempString = ""

        Try
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'send read command to IRTD probe
            TempString = "#" & TryPrbAddr & MyCmdRead
            gSerialSesTempProbe.FormattedIO.Write(TempString & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

            'many other disturbances to the serial port happen, at times we cannot delay and
            'use enough from what appears like the Application.doEvents interrupting the I/O
            'we must use MyDelay and only get Application.DoEvents if lots of command entries and
            'When Tight speed is not necessary here.  We need to mask the I/O from potentially
            'and likely having other "stuff" on the serial line that would potentially disturb the I/O.
            'so, we need a delay to be sure we have emptied the serial port buffers and we wait
            'enough for the EE that is on the RS232 line to respond to our commands rather than
            'being corrupted by other items on the line being disturbed by the
            'potentially to often system.windows.forms.application.doevents
            'we can delay a few ms and prevent disturbing 
            'the serial line with a MyDelay for timing purposes
            MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbParamReturned = "ERR" 'current source returns error message string
            Exit Sub
        End Try


        Try

            ' As in Read_ProbeAddress, this takes only the bytes present after the delay.
            TempString = gSerialSesTempProbe.RawIO.ReadString(CLng(gSerialSesTempProbe.BytesAvailable))
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'strip out initial carriage returns...
            If InStr(1, "ABCDEFGHILRTUVX", Left$(TempString, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off
                TempString = Mid$(TempString, 2, Len(TempString) - 1)
            End If

            PrbParamReturned = TempString


        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbParamReturned = "ERR" 'current source returns error message string
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Closes and reopens the port on gFoundComPort at UseBaudRate with a 2000 ms timeout, then
    ''' sends ID. Sets "True" when the digit after the first "V" is 4 or more, "False" otherwise,
    ''' and "N/A" on a port or I/O failure. A reply without both "ID" and "V" leaves
    ''' PrbFirmwareReturned as the caller passed it.
    ''' </summary>
    Sub Read_CheckFirmwareRevision4OrHigher(ByVal TryPrbAddr As String, ByRef PrbFirmwareReturned As String, _
                                            Optional ByVal UseBaudRate As Integer = 9600)

        Dim TempString As String
        Dim TempString2 As String
        Dim CheckFWVPos As String

        TempString = ""
        TempString2 = ""
        CheckFWVPos = ""

        Dim TempConfigResult As String
        TempConfigResult = ""

        'required on occasion to ensure the serial port
        'can be normally configured from some pre-stage state 
        'where it has data pipes
        'filled but the probe will not respond to 
        'system commands normally (firmware > = 4) without a close
        'first.  The close closes and reopens the serial port and
        'then REQUIRED delays are observed sufficient to allow this to
        'work...error free
        Try
            'close and reopen serial port to clear out anything that would prevent
            'firmware check in case the probe is transmitting currently or
            'really misconfigured for some reason (turned off, no probe connected to port,
            'or no power to probe)...
            Close_TempProbe_SerialPort()

            ' The close above forces a new session, so UseBaudRate takes effect even if a session
            ' was already open.
            TempConfigResult = OpenConfig_TempProbe_SerialPort(UseBaudRate, 2000, gFoundComPort)
            If TempConfigResult <> "NoError" Then
                'must close otherwise cant use the same port later getting an instr_in_use error
                Close_TempProbe_SerialPort()
                MsgBox("Error occurred while trying to configure serial port in" & vbCrLf & _
                       "modInstrumentsDrv.vb, Procedure: Read_CheckFirmwareRevision4OrHigher", , "Error configuring serial port")
                PrbFirmwareReturned = cNA
                Exit Sub
            End If

            ' Fixed settling time after reopening, before the first command is sent.
            MyDelay(300)

            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'requests FW from IRTD probe
            TempString = "#" & TryPrbAddr & "ID"
            gSerialSesTempProbe.FormattedIO.Write(TempString & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbFirmwareReturned = cNA
            Exit Sub
        End Try

        MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Try
            TempString2 = gSerialSesTempProbe.RawIO.ReadString(CLng(gSerialSesTempProbe.BytesAvailable))
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'frob remove occasional leading \r in reply to our \r when sending our command
            'strip out initial carriage returns...
            If InStr(1, "ABCDEFGHILRTUVX", Left$(TempString2, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off
                TempString2 = Mid$(TempString2, 2, Len(TempString2) - 1)
            End If

            If InStr(1, TempString2, "ID", CompareMethod.Binary) > 0 And InStr(1, TempString2, "V", CompareMethod.Binary) > 0 Then
                ' CheckFWVPos is a string. With Option Strict Off, CheckFWVPos + 1 adds
                ' numerically, so "8" + 1 selects character 9. Val of a non-digit, or of nothing
                ' past the end, is 0, which counts as below 4.
                CheckFWVPos = CStr(InStr(1, TempString2, "V", CompareMethod.Binary))
                'test if firmware digit returned from IRTD probe after the V is 4 or higher
                If Val(Mid$(TempString2, CInt(CheckFWVPos + 1), 1)) >= 4 Then
                    PrbFirmwareReturned = "True"
                ElseIf Val(Mid$(TempString2, CInt(CheckFWVPos + 1), 1)) < 4 Then
                    PrbFirmwareReturned = "False"
                Else
                    PrbFirmwareReturned = cNA
                End If
                Exit Sub
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbFirmwareReturned = cNA
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same test as Read_CheckFirmwareRevision4OrHigher on the current session, without
    ''' reopening it. Sets "T", "F" or cNA.
    ''' </summary>
    Sub Read_CheckFirmwareRevision4OrHigherTF(ByVal TryPrbAddr As String, ByRef PrbFirmwareReturned As String)

        Dim TempString As String
        Dim TempString2 As String
        Dim CheckFWVPos As String

        TempString = ""
        TempString2 = ""
        CheckFWVPos = ""

        Try
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'requests FW from IRTD probe
            TempString = "#" & TryPrbAddr & "ID"
            gSerialSesTempProbe.FormattedIO.Write(TempString & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbFirmwareReturned = cNA
            Exit Sub
        End Try

        MyDelay(Get_WriteReadDelayForBaud(CStr(gSerialSesTempProbe.BaudRate)))

        Try
            TempString2 = gSerialSesTempProbe.RawIO.ReadString(CLng(gSerialSesTempProbe.BytesAvailable))
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)

            'strip out initial carriage returns...
            If InStr(1, "ABCDEFGHILRTUVX", Left$(TempString2, 1), CompareMethod.Binary) > 0 Then 'OK
            Else
                '\\If first char is not a letter then frob it off
                TempString2 = Mid$(TempString2, 2, Len(TempString2) - 1)
            End If

            If InStr(1, TempString2, "ID", CompareMethod.Binary) > 0 And InStr(1, TempString2, "V", CompareMethod.Binary) > 0 Then
                CheckFWVPos = CStr(InStr(1, TempString2, "V", CompareMethod.Binary))
                'test if firmware digit returned from IRTD probe after the V is 4 or higher
                If Val(Mid$(TempString2, CInt(CheckFWVPos + 1), 1)) >= 4 Then
                    PrbFirmwareReturned = "T"
                ElseIf Val(Mid$(TempString2, CInt(CheckFWVPos + 1), 1)) < 4 Then
                    PrbFirmwareReturned = "F"
                Else
                    PrbFirmwareReturned = cNA
                End If
                Exit Sub
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(Ivi.Visa.IOBuffers.ReadWrite, True)
            PrbFirmwareReturned = cNA
        End Try

    End Sub

    ''' <summary>
    ''' Maps a baud rate string to the wait in ms between write and read: "9600" gives 100, "4800"
    ''' down to "600" give 500, and "300" gives 1000. Callers pass CStr(BaudRate), which has no
    ''' leading zero, so "0600" and "0300" match only when passed in that form. Any other string
    ''' returns 0.
    ''' </summary>
    Function Get_WriteReadDelayForBaud(ByVal MyBaudRate As String) As Single

        'delay in ms between writing a command and reading the reply
        'depends on the baud rate, slower baud rates need longer delays

        Select Case MyBaudRate
            Case "9600" ' 100ms delay default
                Get_WriteReadDelayForBaud = 100
            Case "4800"
                Get_WriteReadDelayForBaud = 500
            Case "2400"
                Get_WriteReadDelayForBaud = 500
            Case "1200"
                Get_WriteReadDelayForBaud = 500
            Case "0600"
                Get_WriteReadDelayForBaud = 500
            Case "600"
                Get_WriteReadDelayForBaud = 500 'DO NOT USE less than 1200 baud as newer probes cant handle external high baud
            Case "0300"
                Get_WriteReadDelayForBaud = 1000
            Case "300"
                Get_WriteReadDelayForBaud = 1000 'DO NOT USE less than 1200 baud as newer probes cant handle external high baud

        End Select

    End Function

    ''' <summary>
    ''' Does nothing when no session exists. Clearing the variable makes the next open create a new
    ''' session. If Dispose throws, the message is shown and the variable stays set.
    ''' </summary>
    Sub Close_TempProbe_SerialPort()

        Try
            If Not gSerialSesTempProbe Is Nothing Then
                gSerialSesTempProbe.Dispose()
                gSerialSesTempProbe = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "modInstrumentsDrv.vb, Procedure: Close_TempProbe_SerialPort" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, _
                            ex.GetType().ToString)
        End Try

    End Sub

End Module

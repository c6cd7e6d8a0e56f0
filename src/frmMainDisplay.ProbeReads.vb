' Queries a serial temperature probe over the shared VISA session gSerialSesTempProbe using
' addressed ASCII commands of the form "#", address, two-letter code and carriage return. Each
' read method runs the same sequence: discard buffered bytes, write the command, wait a
' baud-dependent interval while pumping UI messages, read a fixed number of characters, discard
' leftovers, then check the echoed code and cut out the value. Temperature reads report failure as
' "-999.999", and the label, calibration and scale queries report "Error". Every method drives the
' one session with flush-write-read steps, so calls must not interleave. Closing the form closes
' the port.
Imports Ivi.Visa
Imports NationalInstruments.Visa

Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the probe's reading as unparsed text in the requested units, or "-999.999" on any
    ''' failure.
    ''' </summary>
    Public Function ReadIrtd(ByVal addr As String, ByVal units As String) As String
        Dim strReading As String = ""
        Dim strCommand As String = ""
        ' Any units string other than these four leaves strCommand empty, so only the address is
        ' sent.
        Select Case units
            Case "°C"
                strCommand = "VC"
            Case "°F"
                strCommand = "VF"
            Case "K"
                strCommand = "VK"
            Case "Ohms"
                strCommand = "VO"
        End Select
        Try
            ' Discarding both buffers first keeps stale bytes from an earlier exchange from being
            ' read as this reply.
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & strCommand & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
        Catch ex As NativeVisaException
            Return "-999.999"
        Catch ex As IOTimeoutException
            Return "-999.999"
        Catch ex As VisaException
            Return "-999.999"
        Catch ex As TypeFormatterException
            Return "-999.999"
        Catch ex As Exception
            ' Only the general catch flushes again; the VISA-specific catches return the sentinel
            ' straight away.
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            Return "-999.999"
        End Try
        ' The reply is read only after this pause; DoEvents on each side keeps the form responsive
        ' while waiting.
        Application.DoEvents()
        MyDelay(Get_WriteReadDelayForBaud(gSerialSesTempProbe.BaudRate))
        Application.DoEvents()
        Try
            ' Reads at most 12 characters, and the flush then drops anything the probe sent beyond
            ' them.
            strReading = gSerialSesTempProbe.RawIO.ReadString(12)
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)

            ' The comparison is binary, so only these uppercase letters count. A reply starting
            ' with any other character has that character dropped. For an empty reply Left returns
            ' "", InStr returns 1, nothing is dropped, and the prefix test below yields
            ' "-999.999".
            If InStr(1, "ABCDEFGHILRTUVX", Strings.Left(strReading, 1), 0) > 0 Then
            Else
                strReading = Mid$(strReading, 2, Len(strReading) - 1)
            End If

            ' Worked trace: "*VC=21.375" loses "*" to become "VC=21.375", and Mid$ from position 4
            ' returns "21.375". Any trailing characters inside the 12 read stay in the result.
            If Strings.Left(strReading, 3) = "VC=" Or _
            Strings.Left(strReading, 3) = "VF=" Or _
            Strings.Left(strReading, 3) = "VK=" Or _
            Strings.Left(strReading, 3) = "VO=" Then
                strReading = Mid$(strReading, 4, Len(strReading) - 3)
            Else
                gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
                strReading = "-999.999"
            End If
            Return strReading
        Catch ex As NativeVisaException
            Return "-999.999"
        Catch ex As IOTimeoutException
            Return "-999.999"
        Catch ex As VisaException
            Return "-999.999"
        Catch ex As TypeFormatterException
            Return "-999.999"
        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            Return "-999.999"
        End Try

    End Function
    'This function reads the Probe/ IRTD User Label
    Public Function ReadIrtdProbeUserLabel(ByVal addr As String) As String
        Dim lngLoc As Integer
        Dim returnString As String = ""

        ' A write failure sets returnString to "Error", which the check below uses to return
        ' before any read.
        Try
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "UL" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        ' A non-empty value here can only come from the catch above.
        If returnString <> "" Then
            Return returnString
        End If

        Application.DoEvents()
        MyDelay(Get_WriteReadDelayForBaud(gSerialSesTempProbe.BaudRate))
        Application.DoEvents()

        Try
            returnString = gSerialSesTempProbe.RawIO.ReadString(16)
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)

            If InStr(1, "ABCDEFGHILRTUVX", Strings.Left(returnString, 1), 0) > 0 Then
            Else
                returnString = Mid$(returnString, 2, Len(returnString) - 1)
            End If

            ' "UL=" is searched anywhere in the reply, with a case-sensitive comparison.
            lngLoc = InStr(1, returnString, "UL=", vbBinaryCompare)

            If lngLoc > 0 Then
                ' The length is measured after the optional strip. A 16-character reply whose
                ' first character was dropped is 15 long and fails, so success needs a full 16
                ' characters starting with one of the listed letters. For example, "UL=" followed
                ' by "REF-PROBE-01 " keeps the right 13 characters and trims them to
                ' "REF-PROBE-01".
                If Len(returnString) >= 16 Then
                    returnString = Trim(Strings.Right(returnString, 13))
                Else
                    returnString = "Error"
                End If
            Else
                returnString = "Error"
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        Return returnString
    End Function
    ''' <summary>
    ''' Same exchange as the user-label read, using code "CL". It returns the last 13 of 16
    ''' characters trimmed, or "Error".
    ''' </summary>
    Public Function ReadIrtdProbeCalDate(ByVal addr As String) As String
        Dim lngLoc As Integer
        Dim returnString As String = ""

        Try
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "CL" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        If returnString <> "" Then
            Return returnString
        End If

        Application.DoEvents()
        MyDelay(Get_WriteReadDelayForBaud(gSerialSesTempProbe.BaudRate))
        Application.DoEvents()

        Try
            returnString = gSerialSesTempProbe.RawIO.ReadString(16)
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)

            If InStr(1, "ABCDEFGHILRTUVX", Strings.Left(returnString, 1), 0) > 0 Then
            Else
                returnString = Mid$(returnString, 2, Len(returnString) - 1)
            End If

            ' A reply lacking "CL=" gives "Error" even when 16 characters arrived.
            lngLoc = InStr(1, returnString, "CL=", vbBinaryCompare)

            If lngLoc > 0 Then
                If Len(returnString) >= 16 Then
                    returnString = Trim(Strings.Right(returnString, 13))
                Else
                    returnString = "Error"
                End If
            Else
                returnString = "Error"
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        Return returnString
    End Function
    ''' <summary>
    ''' Same exchange with code "TS", but with a 12-character reply.
    ''' </summary>
    Public Function ReadIrtdProbeScale(ByVal addr As String) As String
        Dim lngLoc As Integer
        Dim returnString As String = ""

        Try
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "TS" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        If returnString <> "" Then
            Return returnString
        End If

        Application.DoEvents()
        MyDelay(Get_WriteReadDelayForBaud(gSerialSesTempProbe.BaudRate))
        Application.DoEvents()

        Try
            returnString = gSerialSesTempProbe.RawIO.ReadString(12)
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)

            If InStr(1, "ABCDEFGHILRTUVX", Strings.Left(returnString, 1), 0) > 0 Then
            Else
                returnString = Mid$(returnString, 2, Len(returnString) - 1)
            End If

            lngLoc = InStr(1, returnString, "TS=", vbBinaryCompare)

            ' From "TS=" plus nine characters, Right keeps only the last six, so the three
            ' characters after "=" are discarded before trimming.
            If lngLoc > 0 Then
                If Len(returnString) >= 12 Then
                    returnString = Trim(Strings.Right(returnString, 6))
                Else
                    returnString = "Error"
                End If
            Else
                returnString = "Error"
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        Return returnString
    End Function
    ''' <summary>
    ''' Same exchange with code "LB" and a 16-character reply, of which only the last five
    ''' characters are kept.
    ''' </summary>
    Public Function ReadIrtdProbeLabel(ByVal addr As String) As String
        Dim lngLoc As Integer
        Dim returnString As String = ""

        Try
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            gSerialSesTempProbe.FormattedIO.Write("#" & addr & "LB" & vbCr)
            gSerialSesTempProbe.FormattedIO.FlushWrite(False)
        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        If returnString <> "" Then
            Return returnString
        End If

        Application.DoEvents()
        MyDelay(Get_WriteReadDelayForBaud(gSerialSesTempProbe.BaudRate))
        Application.DoEvents()

        Try
            returnString = gSerialSesTempProbe.RawIO.ReadString(16)
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)

            If InStr(1, "ABCDEFGHILRTUVX", Strings.Left(returnString, 1), 0) > 0 Then
            Else
                returnString = Mid$(returnString, 2, Len(returnString) - 1)
            End If

            lngLoc = InStr(1, returnString, "LB=", vbBinaryCompare)

            If lngLoc > 0 Then
                If Len(returnString) >= 16 Then
                    ' For example, "LB=" plus 13 characters ending in "PT100" yields "PT100"; the
                    ' eight characters before them are discarded.
                    returnString = Trim(Strings.Right(returnString, 5))
                Else
                    returnString = "Error"
                End If
            Else
                returnString = "Error"
            End If

        Catch ex As Exception
            gSerialSesTempProbe.Flush(IOBuffers.ReadWrite, True)
            returnString = "Error"
        End Try

        Return returnString
    End Function

    ''' <summary>
    ''' Closes the probe's serial port when the form closes. Any failure is shown in a message box
    ''' captioned with the exception type, so no error escapes the close.
    ''' </summary>
    Private Sub MainDisplay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            'Close-down COM port
            Close_TempProbe_SerialPort()
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & "frmMainDisplay.vb, " & "Procedure: MainDisplay_FormClosed" & vbCrLf & "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub
End Class

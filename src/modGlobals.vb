Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Security.Cryptography
Imports NationalInstruments
Imports NationalInstruments.Visa

''' <summary>
''' Globals shared by the forms and the probe driver, and the small routines that they call.
''' </summary>
Module modGlobals

    Public Const cNA As String = "N/A"

    'serial session to the probes, and where the last search found them
    Public gSerialSesTempProbe As SerialSession
    Public gFoundComPort As String = ""
    Public gFoundBaudRate As Integer = 9600
    Public gAsFoundAddress As String = ""
    Public gAsFoundBaudRate As Integer = 9600
    Public gLastComPortUsed As String = ""

    'probe addresses: detected by the search, then assigned to the STD and UUT roles
    Public gProbe1StdAddr As String = ""
    Public gProbe2UUTAddr As String = ""
    Public gProbe1DetectedAddr As String = ""
    Public gProbe2DetectedAddr As String = ""
    Public gUseProbeAddress As String = ""

    'firmware 4 or higher: "T"/"F" per role, "True"/"False" for the probe whose parameters are read
    Public gProbe1STDFW4 As String = cNA
    Public gProbe2UUTFW4 As String = cNA
    Public gProbeAtVer4orHigher As String = cNA

    Public gEnableStdDisplay As Boolean
    Public gEnableUUTDisplay As Boolean
    Public gStopReadingParameters As Boolean
    Public gSTDProbeInitialParamsRead As Boolean
    Public gUUTProbeInitialParamsRead As Boolean

    'previous alarm states, so that each change of state is listed once
    Public gPrevSTDHiAlarm As Boolean
    Public gPrevSTDLoAlarm As Boolean
    Public gPrevSTDOkAlarm As Boolean
    Public gPrevUUTHiAlarm As Boolean
    Public gPrevUUTLoAlarm As Boolean
    Public gPrevUUTOkAlarm As Boolean
    Public gPrevDeltaHiAlarm As Boolean
    Public gPrevDeltaLoAlarm As Boolean
    Public gPrevDeltaOkAlarm As Boolean
    Public gAlarmListCount As Integer

    Public gCurrentIndex1 As Integer
    Public gCurrentIndex2 As Integer
    Public glcnt1 As Integer
    Public gsdata As String = ""

    'time between probe readings in msec; 5 secs is the sample-rate slider's lowest value
    Public gIrtdRefreshRate As Integer = 5000

    Public gTimeStampCharts As PrecisionDateTime
    Public gStartTrendTime As PrecisionDateTime
    Public gEndTrendTime As PrecisionDateTime
    Public gTimeStampLogFile As PrecisionDateTime

    Public gQueFiveMinDeltaAvg As New Queue(Of Single)
    Public gQueTenMinDeltaAvg As New Queue(Of Single)

    Public gWriteProbeLogFile As StreamWriter

    ''' <summary>
    ''' Waits the given msec while the window keeps handling its events.
    ''' </summary>
    Public Sub MyDelay(ByVal DelayMsec As Single)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < DelayMsec
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    ''' <summary>
    ''' Shows the named page of the tab control. The tabs themselves are covered by MyTabHide,
    ''' which names the page shown.
    ''' </summary>
    Public Sub SelectMyTabPage(ByVal MyTabControl As TabControl, ByVal MyPageName As String, ByVal MyTabHide As TextBox)
        Try
            MyTabControl.SelectedTab = MyTabControl.TabPages(MyPageName)
            MyTabHide.Text = MyTabControl.SelectedTab.Text
            MyTabHide.BringToFront()
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "modGlobals.vb, Procedure: SelectMyTabPage" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The time from MyStart to MyEnd as hh:mm:ss, hours counting past 24.
    ''' </summary>
    Public Function TestTimeElapsed(ByVal MyStart As PrecisionDateTime, ByVal MyEnd As PrecisionDateTime) As String
        Dim Elapsed As TimeSpan = MyEnd - MyStart
        Return String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(Elapsed.TotalHours), Elapsed.Minutes, Elapsed.Seconds)
    End Function

    ''' <summary>
    ''' The exception's type, message, the method where it was thrown and its stack trace.
    ''' </summary>
    Public Function GetExceptionInfo(ByVal ex As Exception) As String
        Return "Exception: " & ex.GetType.ToString & vbCrLf & _
               "Message: " & ex.Message & vbCrLf & _
               "Method: " & If(ex.TargetSite Is Nothing, cNA, ex.TargetSite.Name) & vbCrLf & _
               "Stack trace: " & ex.StackTrace
    End Function

    ''' <summary>
    ''' True for the keys of a signed decimal number (digits, sign, decimal point) and backspace.
    ''' </summary>
    Public Function AllowRealNumbers(ByVal MyKey As Char) As Boolean
        Return Char.IsDigit(MyKey) Or MyKey = "."c Or MyKey = "-"c Or MyKey = "+"c Or AscW(MyKey) = 8
    End Function

    ''' <summary>
    ''' The md5, sha1 or sha256 of a file (or of file_bytes when given) as lower-case hex text, or
    ''' "" for a file that does not exist.
    ''' </summary>
    Public Function hash_generator(ByVal hash_type As String, ByVal file_name As String, ByVal file_bytes As Byte()) As String
        Dim hasher As HashAlgorithm
        Select Case LCase(hash_type)
            Case "md5"
                hasher = MD5.Create()
            Case "sha1"
                hasher = SHA1.Create()
            Case "sha256"
                hasher = SHA256.Create()
            Case Else
                Throw New ArgumentException("Unknown hash type: " & hash_type)
        End Select
        Using hasher
            If file_bytes Is Nothing Then
                ' A missing file has no digest, so a validation against it fails.
                If Not File.Exists(file_name) Then Return ""
                file_bytes = File.ReadAllBytes(file_name)
            End If
            Return BitConverter.ToString(hasher.ComputeHash(file_bytes)).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

    Public Function dbGetFileNameWithoutExtension(ByVal MyFullPath As String) As String
        Return Path.GetFileNameWithoutExtension(MyFullPath)
    End Function

    Public Function dbGetDirectoryNameOnly(ByVal MyFullPath As String) As String
        Return Path.GetDirectoryName(MyFullPath)
    End Function

    ''' <summary>
    ''' The probe's HD reply gives its key as hex digits, two per character: "41424344" is "ABCD".
    ''' Reading stops at the first pair that is not hex.
    ''' </summary>
    Public Function DeCodeIRTDPassWordKey(ByVal MyHexKey As String) As String
        Dim MyKey As String = ""
        Dim MyCode As Integer
        MyHexKey = Trim(MyHexKey)
        For i As Integer = 1 To Len(MyHexKey) - 1 Step 2
            If Not Integer.TryParse(Mid(MyHexKey, i, 2), Globalization.NumberStyles.HexNumber, Nothing, MyCode) Then Exit For
            MyKey = MyKey & ChrW(MyCode)
        Next
        Return MyKey
    End Function

    ''' <summary>
    ''' Closes an open data log and writes its hash file beside it: the log's sha256, encrypted with
    ''' clsSimple3Des("9999"), in the same name with .hsh, as ValidateDataLogFileIntegrity reads it.
    ''' Does nothing when no log is open.
    ''' </summary>
    Public Sub CloseProbeLogFile()
        Dim MyLogPath As String
        Try
            If gWriteProbeLogFile Is Nothing Then Exit Sub
            MyLogPath = CType(gWriteProbeLogFile.BaseStream, FileStream).Name
            gWriteProbeLogFile.Close()
            gWriteProbeLogFile = Nothing

            Dim td_des As New clsSimple3Des("9999")
            Using bw As New BinaryWriter(New FileStream(Path.ChangeExtension(MyLogPath, ".hsh"), FileMode.Create, FileAccess.Write))
                bw.Write(td_des.EncryptData(hash_generator("sha256", MyLogPath, Nothing)))
            End Using
        Catch ex As Exception
            gWriteProbeLogFile = Nothing
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "modGlobals.vb, Procedure: CloseProbeLogFile" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' "SoundStart" plays the named item of the alarm sound list in a loop ("None" plays nothing);
    ''' "SoundStop" stops it.
    ''' </summary>
    Public Sub EnabDisbAlarmSound(ByVal MyAction As String, ByVal MySoundItem As String)
        Try
            Select Case MyAction
                Case "SoundStart"
                    If MySoundItem = "None" Or MySoundItem = "" Then Exit Sub
                    Dim wav As Stream = GetType(modGlobals).Assembly.GetManifestResourceStream("VelneDor." & Replace(MySoundItem, " ", "") & ".wav")
                    If wav Is Nothing Then Exit Sub
                    My.Computer.Audio.Play(wav, AudioPlayMode.BackgroundLoop)
                Case "SoundStop"
                    My.Computer.Audio.Stop()
            End Select
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                            "modGlobals.vb, Procedure: EnabDisbAlarmSound" & vbCrLf & _
                            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

End Module

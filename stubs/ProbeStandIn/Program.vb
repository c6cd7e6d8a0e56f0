' Device stand-in for IRTD temperature probes: no probe is attached to these machines, so this
' program answers their serial commands in their place. It serves one end of a socat
' pseudo-terminal pair and holds one probe for each address on its command line:
'     mono ProbeStandIn.exe /tmp/irtd-probes 01 02
' A command is "#" + two-digit address + command + CR. Only a probe that holds the address answers;
' replies carry no terminator. Upper-case commands are queries, lower-case ones are writes.
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Main reads the pseudo-terminal in a polling loop, starts a new line at each "#" and, at each CR,
''' passes the line to Answer, writing back any reply that is not empty. Answer picks the probe
''' whose Address matches the two characters after "#". It sends a body that starts in lower case to
''' Probe.Write, and any other body to Probe.Query along with the seconds since start. Each Probe
''' keeps its settings, key and error flag between commands, so a write or an unknown query only
''' changes state, and a later EF query reports the flag it left. An AD write changes the address
''' that later commands must use.
''' </summary>
Module Program

    <DllImport("libc", SetLastError:=True)> Private Function open(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function

    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    Private ReadOnly Started As DateTime = DateTime.Now

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: ProbeStandIn.exe <device> <address> [<address> ...]")
            Return 2
        End If
        Dim probes As New List(Of Probe)
        For i As Integer = 1 To args.Length - 1
            probes.Add(New Probe(args(i).PadLeft(2, "0"c), i))
        Next
        Dim fd As Integer = open(args(0), 2 Or &H100) 'O_RDWR Or O_NOCTTY
        If fd < 0 Then
            Console.Error.WriteLine("cannot open " & args(0))
            Return 1
        End If
        Console.WriteLine("IRTD probe stand-in on " & args(0) & ", addresses " & String.Join(" ", probes.Select(Function(p) p.Address)))
        Dim line As New StringBuilder()
        Dim buf(255) As Byte
        Do
            Dim n As Integer = CInt(read(fd, buf, New IntPtr(buf.Length)).ToInt64())
            If n <= 0 Then
                Threading.Thread.Sleep(5)
                Continue Do
            End If
            For Each c As Char In Latin1.GetString(buf, 0, n)
                If c = "#"c Then line.Clear()
                If c = vbCr Then
                    Dim reply As String = Answer(probes, line.ToString())
                    line.Clear()
                    If reply <> "" Then
                        Dim bytes As Byte() = Latin1.GetBytes(reply)
                        write(fd, bytes, New IntPtr(bytes.Length))
                    End If
                Else
                    line.Append(c)
                End If
            Next
        Loop
    End Function

    ''' <summary>The reply to one command line ("#" + address + command), or "" for silence.</summary>
    Function Answer(ByVal probes As List(Of Probe), ByVal command As String) As String
        If command.Length < 5 OrElse command(0) <> "#"c Then Return ""
        Dim probe As Probe = probes.FirstOrDefault(Function(p) p.Address = command.Substring(1, 2))
        If probe Is Nothing Then Return ""
        Dim body As String = command.Substring(3)
        If body.Length >= 2 AndAlso Char.IsLower(body(0)) Then
            probe.Write(body.Substring(0, 2).ToUpperInvariant(), body.Substring(2))
            Return ""
        End If
        Return probe.Query(body.ToUpperInvariant(), (DateTime.Now - Started).TotalSeconds)
    End Function

End Module

''' <summary>One probe's state: its parameters, key and error flag.</summary>
Class Probe

    Private Shared ReadOnly CalCodes As String() = {"R0", "AL", "DE", "A4", "C4", "RS", "RZ", "CS", "CZ", "TC"}
    Private Shared ReadOnly BaudRates As String() = {"9600", "4800", "2400", "1200", "0600", "0300"}
    Private Shared ReadOnly Terminators As New Dictionary(Of String, String) From {
        {"00", "NONE"}, {"03", "ETX"}, {"04", "EOT"}, {"09", "TAB"}, {"10", "LF"}, {"13", "CR"},
        {"23", "ETB"}, {"30", "RS"}, {"44", ","}, {"59", ";"}}

    Public Address As String
    Private ReadOnly _number As Integer
    Private _label As String
    Private _userLabel As String = "STAND-IN"
    Private _calLabel As String = "KUSA15-NOV-17"
    Private _scale As String = "90"
    Private _filterAmount As Integer = 8
    Private _filterBand As Integer = 8
    Private _ratio As Integer = 4
    Private _baud As String = "9600"
    Private _terminator As String = "00"
    Private _key As String = "1234"
    Private _errorFlag As String = "O.K."
    Private ReadOnly _cal As New Dictionary(Of String, String) From {
        {"R0", "+1.000000E+02"}, {"AL", "+3.850000E-03"}, {"DE", "+1.499900E+00"}, {"A4", "+0.000000E+00"},
        {"C4", "+0.000000E+00"}, {"RS", "+6.749778E-04"}, {"RZ", "-2.211312E-02"}, {"CS", "-2.810012E-04"},
        {"CZ", "+1.719167E+02"}, {"TC", "+1.256723E-05"}}

    Public Sub New(ByVal address As String, ByVal number As Integer)
        Me.Address = address
        _number = number
        _label = "KL25/60-M" & (114 + number).ToString("0000")
    End Sub

    ''' <summary>The temperature in °C drifts slowly around 25 °C; each probe sits a little apart.</summary>
    Private Function Celsius(ByVal seconds As Double) As Double
        Return 25.0 + 0.02 * (_number - 1) + 0.05 * Math.Sin(2 * Math.PI * seconds / 600.0)
    End Function

    Private Shared Function Number9(ByVal value As Double, ByVal decimals As String) As String
        Return value.ToString("+000." & decimals & ";-000." & decimals, CultureInfo.InvariantCulture).PadLeft(9).Substring(0, 9)
    End Function

    Public Function Query(ByVal code As String, ByVal seconds As Double) As String
        Dim t As Double = Celsius(seconds)
        Select Case code
            Case "AD" : Return "AD=PROBE ADDR " & Address
            Case "LB" : Return "LB=" & _label.PadRight(13)
            Case "UL" : Return "UL=" & _userLabel.PadRight(13)
            Case "CL" : Return "CL=" & _calLabel.PadRight(13)
            Case "TS" : Return "TS=" & If(_scale = "90", "ITS-90", "IPTS-" & _scale).PadLeft(9)
            Case "ID" : Return "ID=IRTD V4.10"
            Case "VC" : Return "VC=" & Number9(t, "0000")
            Case "VF" : Return "VF=" & Number9(t * 9 / 5 + 32, "0000")
            Case "VK" : Return "VK=" & Number9(t + 273.15, "0000")
            Case "VO" : Return "VO=" & Number9(Ohms(t), "0000")
            Case "GT" : Return "GT=" & Number9(t - 1.5, "00")
            Case "FA" : Return "FA=" & _filterAmount.ToString("00")
            Case "FB" : Return "FB=" & _filterBand.ToString(CultureInfo.InvariantCulture)
            Case "RA" : Return "RA=" & _ratio.ToString("00")
            Case "LF" : Return "LF=60"
            Case "BR" : Return "BR=" & _baud
            Case "EF" : Return "EF=" & _errorFlag
            Case "HD" : Return "HD=" & String.Concat(_key.Select(Function(c) AscW(c).ToString("X2")))
            Case "XT" : Return "XT=" & Terminators(_terminator) & " (DEC: " & CInt(_terminator) & ")"
        End Select
        If CalCodes.Contains(code) Then Return code & "=" & _cal(code)
        _errorFlag = "INVALID QUERY"
        Return ""
    End Function

    ''' <summary>Resistance from the temperature through the probe's own R0 and AL.</summary>
    Private Function Ohms(ByVal t As Double) As Double
        Return Double.Parse(_cal("R0"), CultureInfo.InvariantCulture) * (1 + Double.Parse(_cal("AL"), CultureInfo.InvariantCulture) * t)
    End Function

    Private Shared Function IsDigits(ByVal s As String, ByVal count As Integer) As Boolean
        Return s.Length = count AndAlso s.All(Function(c) Char.IsDigit(c))
    End Function

    ''' <summary>
    ''' A write changes the probe and sets EF to O.K. A wrong key or a malformed value changes
    ''' nothing and sets EF to INVALID KEY or INVALID ENTRY.
    ''' </summary>
    Public Sub Write(ByVal code As String, ByVal value As String)
        Dim keyed As Boolean = code = "RA" OrElse code = "LB" OrElse code = "CL" OrElse code = "UL" OrElse code = "XT" OrElse code = "KY" OrElse CalCodes.Contains(code)
        If keyed Then
            If value.Length < 4 OrElse value.Substring(0, 4) <> _key Then
                _errorFlag = "INVALID KEY"
                Return
            End If
            value = value.Substring(4)
        End If
        Dim ok As Boolean = True
        Select Case code
            Case "FA"
                ok = IsDigits(value, 2) AndAlso CInt(value) >= 1 AndAlso CInt(value) <= 13
                If ok Then _filterAmount = CInt(value)
            Case "FB"
                ok = IsDigits(value, 4)
                If ok Then _filterBand = CInt(value)
            Case "RA"
                ok = IsDigits(value, 2) AndAlso CInt(value) >= 1
                If ok Then _ratio = CInt(value)
            Case "AD"
                ok = IsDigits(value, 2) AndAlso CInt(value) >= 1
                If ok Then Address = value
            Case "TS"
                ok = value = "48" OrElse value = "68" OrElse value = "90"
                If ok Then _scale = value
            Case "BR"
                ok = BaudRates.Contains(value)
                If ok Then _baud = value
            Case "XT"
                ok = Terminators.ContainsKey(value)
                If ok Then _terminator = value
            Case "LB", "CL", "UL"
                ok = value.Length >= 1 AndAlso value.Length <= 13
                If ok AndAlso code = "LB" Then _label = value
                If ok AndAlso code = "CL" Then _calLabel = value
                If ok AndAlso code = "UL" Then _userLabel = value
            Case "KY"
                ok = value.Length >= 1 AndAlso value.Length <= 4 AndAlso value.All(Function(c) Char.IsLetterOrDigit(c))
                If ok Then _key = value
            Case Else
                If CalCodes.Contains(code) Then
                    ok = System.Text.RegularExpressions.Regex.IsMatch(value, "^[+-]\d\.\d{6}E[+-]\d{2}$")
                    If ok Then _cal(code) = value
                Else
                    _errorFlag = "INVALID COMMD"
                    Return
                End If
        End Select
        _errorFlag = If(ok, "O.K.", "INVALID ENTRY")
    End Sub

End Class

' Stand-in for NI-VISA (NationalInstruments.Visa, Ivi.Visa), which no package registry serves.
' SerialSession does real serial I/O on a device path (such as /dev/ttyUSB0) through the C library,
' since Mono's System.IO.Ports cannot open a pseudo-terminal.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Ivi.Visa

    ''' <summary>
    ''' Imitates the NI-VISA serial types over a POSIX device path. SerialSession opens the path
    ''' through libc in non-blocking mode, puts it in raw mode at the chosen rate, and hands itself
    ''' to its FormattedIO and RawIO objects. Their Write and ReadString go through the session's
    ''' WriteBytes and ReadBytes, which poll the descriptor and sleep between tries until every byte
    ''' has moved or TimeoutMilliseconds has passed.
    ''' </summary>
    Public Enum IOBuffers
        Read = 1
        Write = 2
        ReadWrite = 3
    End Enum

    Public Enum SerialParity
        None = 0
        Odd = 1
        Even = 2
    End Enum

    Public Enum SerialStopBitsMode
        One = 0
        Two = 2
    End Enum

    Public Class VisaException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class NativeVisaException
        Inherits VisaException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class IOTimeoutException
        Inherits VisaException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class TypeFormatterException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace

Namespace NationalInstruments.Visa

    ''' <summary>A raw 8N1 serial port opened on a device path.</summary>
    Public Class SerialSession
        Implements IDisposable

        Private Const O_RDWR As Integer = 2
        Private Const O_NOCTTY As Integer = &H100
        Private Const O_NONBLOCK As Integer = &H800
        Private Const TCSANOW As Integer = 0
        Private Const TCIFLUSH As Integer = 0
        Private Const TCOFLUSH As Integer = 1
        Private Const TCIOFLUSH As Integer = 2
        Private Const FIONREAD As Integer = &H541B

        <DllImport("libc", SetLastError:=True)> Private Shared Function open(ByVal path As String, ByVal flags As Integer) As Integer
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function close(ByVal fd As Integer) As Integer
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function tcgetattr(ByVal fd As Integer, ByVal termios As Byte()) As Integer
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function tcsetattr(ByVal fd As Integer, ByVal action As Integer, ByVal termios As Byte()) As Integer
        End Function
        <DllImport("libc")> Private Shared Sub cfmakeraw(ByVal termios As Byte())
        End Sub
        <DllImport("libc", SetLastError:=True)> Private Shared Function cfsetspeed(ByVal termios As Byte(), ByVal speed As UInteger) As Integer
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function tcflush(ByVal fd As Integer, ByVal queue As Integer) As Integer
        End Function
        <DllImport("libc", SetLastError:=True)> Private Shared Function ioctl(ByVal fd As Integer, ByVal request As UInteger, ByRef count As Integer) As Integer
        End Function

        Private _fd As Integer = -1
        Private _baudRate As Integer = 9600

        ''' <summary>Opens the device raw at 9600 baud. A path that cannot be opened throws.</summary>
        Public Sub New(ByVal resourceName As String)
            _fd = open(resourceName, O_RDWR Or O_NOCTTY Or O_NONBLOCK)
            If _fd < 0 Then Throw New Ivi.Visa.NativeVisaException("Cannot open " & resourceName & " (errno " & Marshal.GetLastWin32Error() & ")")
            Dim termios(255) As Byte
            If tcgetattr(_fd, termios) <> 0 Then
                close(_fd)
                _fd = -1
                Throw New Ivi.Visa.NativeVisaException(resourceName & " is not a serial port")
            End If
            ResourceName = resourceName
            FormattedIO = New SerialFormattedIO(Me)
            RawIO = New SerialRawIO(Me)
            BaudRate = 9600
        End Sub

        Public ReadOnly Property ResourceName As String
        Public ReadOnly Property FormattedIO As SerialFormattedIO
        Public ReadOnly Property RawIO As SerialRawIO
        Public Property TimeoutMilliseconds As Integer = 2000
        ''' <summary>
        ''' DataBits, StopBits and Parity are only stored here, and the port stays at 8N1 from
        ''' cfmakeraw. NI-VISA applies these settings to the port.
        ''' </summary>
        Public Property DataBits As Short = 8
        Public Property StopBits As Ivi.Visa.SerialStopBitsMode
        Public Property Parity As Ivi.Visa.SerialParity

        ''' <summary>Setting the rate applies it to the port, as raw 8N1.</summary>
        Public Property BaudRate As Integer
            Get
                Return _baudRate
            End Get
            Set(ByVal value As Integer)
                CheckOpen()
                Dim termios(255) As Byte
                tcgetattr(_fd, termios)
                cfmakeraw(termios)
                If cfsetspeed(termios, SpeedCode(value)) <> 0 OrElse tcsetattr(_fd, TCSANOW, termios) <> 0 Then
                    Throw New Ivi.Visa.NativeVisaException("Cannot set " & value & " baud on " & ResourceName)
                End If
                _baudRate = value
            End Set
        End Property

        ''' <summary>The termios speed code of a rate (B300 = 7 … B9600 = 13).</summary>
        Private Shared Function SpeedCode(ByVal rate As Integer) As UInteger
            ' Rates outside these eight throw here, while NI-VISA also accepts higher rates such
            ' as 115200.
            Select Case rate
                Case 300 : Return 7UI
                Case 600 : Return 8UI
                Case 1200 : Return 9UI
                Case 2400 : Return 11UI
                Case 4800 : Return 12UI
                Case 9600 : Return 13UI
                Case 19200 : Return 14UI
                Case 38400 : Return 15UI
            End Select
            Throw New ArgumentOutOfRangeException("BaudRate", rate, "Unsupported baud rate")
        End Function

        Public ReadOnly Property BytesAvailable As Integer
            Get
                CheckOpen()
                Dim count As Integer
                If ioctl(_fd, CUInt(FIONREAD), count) <> 0 Then Throw New Ivi.Visa.NativeVisaException("Cannot query " & ResourceName)
                Return count
            End Get
        End Property

        ''' <summary>Discards what waits in the chosen buffers.</summary>
        Public Sub Flush(ByVal buffers As Ivi.Visa.IOBuffers, ByVal discard As Boolean)
            ' The discard flag is ignored, so the chosen queues are always dropped. In NI-VISA,
            ' discard False on the write buffer sends its contents instead.
            CheckOpen()
            Select Case buffers
                Case Ivi.Visa.IOBuffers.Read : tcflush(_fd, TCIFLUSH)
                Case Ivi.Visa.IOBuffers.Write : tcflush(_fd, TCOFLUSH)
                Case Else : tcflush(_fd, TCIOFLUSH)
            End Select
        End Sub

        Friend Sub WriteBytes(ByVal data As Byte())
            CheckOpen()
            Dim deadline As DateTime = DateTime.Now.AddMilliseconds(TimeoutMilliseconds)
            Dim sent As Integer = 0
            While sent < data.Length
                Dim rest(data.Length - sent - 1) As Byte
                Array.Copy(data, sent, rest, 0, rest.Length)
                Dim n As Long = write(_fd, rest, New IntPtr(rest.Length)).ToInt64()
                If n > 0 Then
                    sent += CInt(n)
                ElseIf DateTime.Now > deadline Then
                    Throw New Ivi.Visa.IOTimeoutException("Write timed out on " & ResourceName)
                Else
                    Threading.Thread.Sleep(1)
                End If
            End While
        End Sub

        ''' <summary>Reads exactly count bytes, or throws IOTimeoutException when the timeout passes first.</summary>
        Friend Function ReadBytes(ByVal count As Integer) As Byte()
            CheckOpen()
            Dim result(count - 1) As Byte
            Dim got As Integer = 0
            Dim deadline As DateTime = DateTime.Now.AddMilliseconds(TimeoutMilliseconds)
            Dim buf(count - 1) As Byte
            While got < count
                Dim n As Long = read(_fd, buf, New IntPtr(count - got)).ToInt64()
                If n > 0 Then
                    Array.Copy(buf, 0, result, got, CInt(n))
                    got += CInt(n)
                ElseIf DateTime.Now > deadline Then
                    Throw New Ivi.Visa.IOTimeoutException("Timeout expired before the read completed on " & ResourceName)
                Else
                    Threading.Thread.Sleep(2)
                End If
            End While
            Return result
        End Function

        Private Sub CheckOpen()
            If _fd < 0 Then Throw New ObjectDisposedException("SerialSession")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _fd >= 0 Then
                close(_fd)
                _fd = -1
            End If
        End Sub
    End Class

    ''' <summary>Text writes to a session.</summary>
    Public Class SerialFormattedIO
        Private ReadOnly _session As SerialSession

        Friend Sub New(ByVal session As SerialSession)
            _session = session
        End Sub

        ''' <summary>
        ''' These sizes are stored but change nothing, whereas in NI-VISA they set the formatted I/O
        ''' buffer sizes.
        ''' </summary>
        Public Property WriteBufferSize As Integer = 1024
        Public Property ReadBufferSize As Integer = 1024

        Public Sub Write(ByVal text As String)
            _session.WriteBytes(Encoding.GetEncoding(28591).GetBytes(text))
        End Sub

        ''' <summary>Writes go out at once, so there is nothing left to send.</summary>
        Public Sub FlushWrite(ByVal sendEnd As Boolean)
        End Sub
    End Class

    ''' <summary>Raw reads from a session.</summary>
    Public Class SerialRawIO
        Private ReadOnly _session As SerialSession

        Friend Sub New(ByVal session As SerialSession)
            _session = session
        End Sub

        Public Function ReadString(ByVal count As Long) As String
            If count <= 0 Then Return ""
            Return Encoding.GetEncoding(28591).GetString(_session.ReadBytes(CInt(count)))
        End Function
    End Class

End Namespace

Imports System.Diagnostics
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The probe stand-in on a socat pseudo-terminal pair, started once for the whole run. The
''' program's end is named like a serial port so that the search lists it.
''' </summary>
Public Module ProbeLine
    Public Const Port As String = "/dev/ttyUSB_TEST"
    Private _started As Boolean
    Private ReadOnly _processes As New List(Of Process)

    Public Sub EnsureStarted()
        If _started Then Return
        _started = True
        Dim probeEnd As String = "/tmp/irtd-test-probes"
        Dim root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
        _processes.Add(Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & probeEnd) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}))
        For i As Integer = 1 To 50
            If File.Exists(Port) AndAlso File.Exists(probeEnd) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        _processes.Add(Process.Start(New ProcessStartInfo("mono", Path.Combine(root, "stubs", "ProbeStandIn", "bin", "Debug", "net48", "ProbeStandIn.exe") & " " & probeEnd & " 01 02") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}))
        _processes.Last().StandardOutput.ReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() _processes.ForEach(Sub(p) If Not p.HasExited Then p.Kill())
    End Sub

    ''' <summary>Opens the shared session on the stand-in's port, as the search leaves it.</summary>
    Public Sub OpenSession()
        EnsureStarted()
        VelneDor.Close_TempProbe_SerialPort()
        Assert.Equal("NoError", VelneDor.OpenConfig_TempProbe_SerialPort(9600, 2000, Port))
        VelneDor.gFoundComPort = Port
        VelneDor.gFoundBaudRate = 9600
    End Sub
End Module

''' <summary>
''' Answers the modal message boxes that the code under test shows, from inside their modal loop,
''' and keeps their texts.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _answer As DialogResult

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        _answer = answer
        AddHandler _timer.Tick, AddressOf AnswerDialogs
        _timer.Start()
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.GetType().Name.Contains("MessageBox") Then Continue For
            Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
            f.DialogResult = _answer
        Next
    End Sub

    Public ReadOnly Property AllText As String
        Get
            Return String.Join(vbLf, Messages)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

Public Module FormCalls
    ''' <summary>Runs a private event handler of a form, as its event would.</summary>
    Public Sub RunHandler(ByVal target As Object, ByVal name As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(target, New Object() {If(sender, target), If(e, EventArgs.Empty)})
    End Sub
End Module

Public Module SwitchState
    ''' <summary>Puts a switch in a state without raising its events, as a restored form would.</summary>
    Public Sub SetQuietly(ByVal sw As NationalInstruments.UI.WindowsForms.Switch, ByVal value As Boolean)
        GetType(NationalInstruments.UI.WindowsForms.Switch).GetField("_value", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(sw, value)
    End Sub
End Module

Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports IXNEBEX.Configuration
Imports IXNEBEX.ThermoHigroBarometers

''' <summary>Readings from the device's frames, as the program's worker hands them on.</summary>
Public Class ReadingTests
    Private ReadOnly device As ThermoHigroBarometerRendatro

    ''' <summary>
    ''' xUnit runs each test on a new instance, so every test gets fresh settings and its own
    ''' device; Fresh starts the UDP server on 4041 only once per process.
    ''' </summary>
    Public Sub New()
        ProgramState.Fresh()
        device = New ThermoHigroBarometerRendatro()
    End Sub

    ''' <summary>
    ''' The fields after "4" and "0" are water 12.5, air 21.3, humidity 45.1 and pressure 1013.2,
    ''' followed by a status of 0; the UDP test shows that a status of 1 counts as disconnected.
    ''' </summary>
    Private Shared ReadOnly Reading As Byte() = ProtocolTests.Response("4", "0", "12.5", "21.3", "45.1", "1013.2", "0")

    <Fact>
    Public Sub ReadingFrameGivesNewMeasureWithTheDensity()
        Dim measured As Double() = Nothing
        Dim handler As ThermoHigroBarometerRendatro.NewMeasureEventHandler =
            Sub(humidity, pressure, air, water, density) measured = {humidity, pressure, air, water, density}
        ' NewMeasure is a shared event, so the handler is removed in Finally; otherwise a failed
        ' assertion would leave it attached for later tests.
        AddHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        Try
            Assert.True(device.SetSensorsData(Reading))
        Finally
            RemoveHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        End Try
        ' The event passes humidity, pressure, air and water, then the density the program
        ' computes for them.
        Assert.Equal({45.1, 1013.2, 21.3, 12.5, 1.1987}, measured)
        ' LastValue is a Decimal, hence the D literal.
        Assert.Equal(1013.2D, device(ThermoHigroBarometerBase.SupportedSensors.PressureID).LastValue)
    End Sub

    <Fact>
    Public Sub RequestsAndOtherGroupsAreNoReading()
        Dim measured = False
        Dim handler As ThermoHigroBarometerRendatro.NewMeasureEventHandler = Sub(h, p, a, w, d) measured = True
        AddHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        Try
            ' Three frames that must give False and raise no event: a request frame, a group 5
            ' frame, and a group 4 frame with too few fields.
            Assert.False(device.SetSensorsData(IxnebexCommands.DirectGetWartosciCzujnikow()))
            Assert.False(device.SetSensorsData(ProtocolTests.Response("5", "0", "0", "12.5", "21.3", "45.1", "1013.2", "0")))
            Assert.False(device.SetSensorsData(ProtocolTests.Response("4", "0", "0")))
        Finally
            RemoveHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        End Try
        Assert.False(measured)
    End Sub

    <Fact>
    Public Sub DebugWindowListsTheFramesSentAndReceived()
        Using window As New frmDebug
            window.Show()
            ' Building the request is enough to log it, so its return value is ignored.
            IxnebexCommands.DirectGetWartosciCzujnikow()
            device.SetSensorsData(Reading)
            ' DoEvents lets the window handle the queued updates before its list is read.
            Application.DoEvents()
            Dim lines = window.lstFrames.Items.Cast(Of String)().ToList()
            ' The log joins fields with ";" instead of tabs; the request line ends with its
            ' checksum 02, and the response line is matched with Contains because its checksum
            ' follows.
            Assert.Contains(lines, Function(line) line.EndsWith("OUT Request : " & ChrW(6) & "FF4;0;02"))
            Assert.Contains(lines, Function(line) line.Contains("IN  Response: " & ChrW(7) & "FF4;0;12.5;21.3;45.1;1013.2;0;"))
        End Using
    End Sub

    <Fact>
    Public Sub LiveChartPlotsEachReadingScaledAndBandedByTheLimits()
        Globals.Config.LimitsManager.Pressure.Upper.Enabled = True
        Globals.Config.LimitsManager.Pressure.Upper.Value = 1020
        Using window As New xfrmChart
            window.Show()
            device.SetSensorsData(Reading)
            device.SetSensorsData(ProtocolTests.Response("4", "0", "12.5", "21.3", "45.1", "1009.2", "0"))
            Application.DoEvents()
            Dim area = window.Chart1.ChartAreas("Pressure")
            Assert.Equal({1013.2, 1009.2}, window.Chart1.Series("Pressure").Points.Select(Function(p) p.YValues(0)))
            ' The range runs from the lowest point, 1009.2, up to the enabled limit of 1020, which
            ' lies above both readings; the 0.54 margin on each side is 5% of that 10.8 span.
            Assert.Equal(1009.2 - 0.54, area.AxisY.Minimum, 6)
            Assert.Equal(1020 + 0.54, area.AxisY.Maximum, 6)
            Assert.Equal(1020.0, area.AxisY.StripLines.Single().IntervalOffset)
            ' After NieRysuj, a further reading leaves the series at its two points.
            window.NieRysuj()
            device.SetSensorsData(Reading)
            Application.DoEvents()
            Assert.Equal(2, window.Chart1.Series("Pressure").Points.Count)
        End Using
    End Sub

    Private Shared Function Ask(request As String) As String
        Using client As New UdpClient()
            ' Without a receive timeout, a missing answer would hang the test; with it, Receive
            ' throws after 3 s.
            client.Client.ReceiveTimeout = 3000
            Dim bytes = Encoding.ASCII.GetBytes(request)
            client.Send(bytes, bytes.Length, New IPEndPoint(IPAddress.Loopback, 4041))
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Return Encoding.ASCII.GetString(client.Receive(from))
        End Using
    End Function

    <Fact>
    Public Sub UdpAnswersTheLastReadingOrDisconnected()
        ' The server is shared by every test in the process, so any reading left by an earlier
        ' test is cleared first.
        Program.UDP.DataToSend(Nothing)
        Assert.Equal("THBR-Single DISCONNECTED" & vbCrLf, Ask("G" & vbCrLf))
        device.SetSensorsData(Reading)
        ' Both "G" and "GET" are answered: humidity, pressure, air and water, each followed by
        ' ";".
        Assert.Equal("45.1;1013.2;21.3;12.5;" & vbCrLf, Ask("GET" & vbCrLf))
        device.SetSensorsData(ProtocolTests.Response("4", "0", "12.5", "21.3", "45.1", "1013.2", "1"))
        Assert.Equal("THBR-Single DISCONNECTED" & vbCrLf, Ask("G" & vbCrLf))
        ' An empty datagram gets no answer and leaves the server answering, and each answer's
        ' socket is closed.
        Using client As New UdpClient()
            client.Send({}, 0, New IPEndPoint(IPAddress.Loopback, 4041))
        End Using
        ' On Linux each open descriptor of this process is one entry here, so leaking one socket
        ' per answer would add about 20 and exceed the allowed 10.
        Dim openFiles = Directory.GetFileSystemEntries("/proc/self/fd").Length
        For i = 1 To 20
            Ask("G" & vbCrLf)
        Next
        Assert.InRange(Directory.GetFileSystemEntries("/proc/self/fd").Length - openFiles, Integer.MinValue, 10)
    End Sub
End Class

Imports System.Threading

''' <summary>
''' The device stand-in on one end of a pseudo-terminal pair (socat); the other end, Port, is
''' where the program opens its serial port.
''' </summary>
Public NotInheritable Class DeviceLink
    Implements IDisposable
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(DeviceLink).Assembly.Location),
                                                                            "..", "..", "..", "..", "stubs", "Device", "bin", "Debug", "net48"))
    ''' <summary>The library that lets Mono's SerialPort open a pseudo-terminal (LD_PRELOAD).</summary>
    Public Shared ReadOnly PtyModem As String = Path.Combine(Stubs, "libptymodem.so")
    Public ReadOnly Port As String
    Private ReadOnly _socat, _device As Process

    ''' <param name="values">The device's readings: water air humidity pressure.</param>
    Public Sub New(folder As String, values As String)
        Directory.CreateDirectory(folder)
        Dim deviceEnd = Path.Combine(folder, "device")
        Port = Path.Combine(folder, "ttyUSB9")
        _socat = Process.Start("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", deviceEnd, Port))
        Do Until IO.File.Exists(deviceEnd) AndAlso IO.File.Exists(Port)
            Thread.Sleep(50)
        Loop
        _device = Process.Start("mono", String.Format("{0} {1} {2}", Path.Combine(Stubs, "Device.exe"), deviceEnd, values))
    End Sub

    ''' <summary>The device stops answering.</summary>
    Public Sub StopDevice()
        _device.Kill()
        _device.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each started In {_device, _socat}
            If Not started.HasExited Then started.Kill()
            started.WaitForExit()
        Next
    End Sub
End Class

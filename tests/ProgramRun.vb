Imports System.Threading
Imports IXNEBEX.Configuration

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its users do (mono IXNEBEX.exe, MONO_IOMAP=all) from a fresh copy of
''' the build, on the X display of the test run, and drives its windows with xdotool.
''' </summary>
Public NotInheritable Class ProgramRun
    Implements IDisposable
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "ixnebex-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _process As Process
    Private ReadOnly _device As DeviceLink

    ''' <param name="configure">Changes the settings file that the program reads at start.</param>
    ''' <param name="device">
    ''' The device stand-in's readings (water air humidity pressure), to start it on a
    ''' pseudo-terminal pair whose other end becomes the program's port; Nothing for no device.
    ''' </param>
    Public Sub New(configure As Action(Of Config), Optional device As String = Nothing)
        Copy(Path.GetDirectoryName(GetType(ProgramRun).Assembly.Location), Folder)
        Globals.LoadConfig(Path.Combine(Folder, "AppConfig.bin"))
        Dim start As New ProcessStartInfo("mono", "IXNEBEX.exe") With {.WorkingDirectory = Folder, .UseShellExecute = False}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        If device IsNot Nothing Then
            _device = New DeviceLink(Folder, device)
            Globals.Config.IXNEBEX.SerialPortName = _device.Port
            start.EnvironmentVariables("LD_PRELOAD") = DeviceLink.PtyModem
        End If
        configure(Globals.Config)
        Globals.Config.Save("")
        _process = Process.Start(start)
    End Sub

    ''' <summary>The device stops answering.</summary>
    Public Sub StopDevice()
        _device.StopDevice()
    End Sub

    ''' <summary>Whether the program ends within five seconds.</summary>
    Public ReadOnly Property HasExited As Boolean
        Get
            Return _process.WaitForExit(5000)
        End Get
    End Property

    Private Shared Sub Copy(source As String, target As String)
        Directory.CreateDirectory(target)
        For Each file In Directory.GetFiles(source)
            IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)))
        Next
        For Each subFolder In Directory.GetDirectories(source)
            Copy(subFolder, Path.Combine(target, Path.GetFileName(subFolder)))
        Next
    End Sub

    Public Shared Function XDoTool(arguments As String) As String
        Dim start As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool = Process.Start(start)
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>The id of the program's window with this title, once it shows.</summary>
    Public Function WaitForWindow(title As String) As String
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do
            Dim ids = XDoTool(String.Format("search --onlyvisible --pid {0} --name ""^{1}$""", _process.Id, title))
            If ids <> "" Then Return ids.Split(ControlChars.Lf).Last()
            If _process.HasExited OrElse DateTime.Now > deadline Then Throw New TimeoutException("No window " & title)
            Thread.Sleep(200)
        Loop
    End Function

    Public Function HasWindow(title As String) As Boolean
        Return XDoTool(String.Format("search --onlyvisible --pid {0} --name ""^{1}$""", _process.Id, title)) <> ""
    End Function

    ''' <summary>Clicks the program's control with this text (Mono gives each control a window).</summary>
    Public Sub Click(text As String)
        Click(WaitForWindow(text), 8, 8)
    End Sub

    Public Shared Sub Click(window As String, x As Integer, y As Integer)
        XDoTool(String.Format("mousemove --window {0} {1} {2} click 1", window, x, y))
    End Sub

    Public Shared Function WindowName(window As String) As String
        Return XDoTool("getwindowname " & window)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _process.HasExited Then _process.Kill()
        _process.WaitForExit()
        If _device IsNot Nothing Then _device.Dispose()
        Directory.Delete(Folder, True)
    End Sub
End Class

Imports System.Reflection
Imports IXNEBEX.Configuration

''' <summary>
''' The program's shared state as Program.Main makes it, for tests inside this process: fresh
''' settings (in a new file), the built-in texts, and the UDP server (on 4041, beside a running
''' program's 4040).
''' </summary>
Public NotInheritable Class ProgramState
    Public Shared Sub Fresh()
        Globals.LoadConfig(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".bin"))
        Globals.Lang = New Translation(Path.Combine(Path.GetTempPath(), "missing.lng"), False, True)
        If Program.UDP Is Nothing Then
            Program.UDP = New UDPSocket(4041)
            Program.UDP.Start()
        End If
    End Sub

    ''' <summary>
    ''' The device worker as the program's start makes it, from the current settings, with its
    ''' port open.
    ''' </summary>
    Public Shared Sub OpenWorker()
        GetType(Globals).GetField("_IXNEBEXWorker", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Globals.IXNEBEXWorker.RS232.Open()
    End Sub
End Class

Imports System.Threading
Imports IXNEBEX.Configuration

Public Class MainWindowTests
    ''' <summary>
    ''' With the device stand-in on the configured port the main window shows its readings and
    ''' the density; the close picture asks first; when the device stops answering the readings
    ''' turn to dashes; a click on the opacity track bar saves the window's opacity; "Yes" on
    ''' closing ends the program while its serial port is open.
    ''' </summary>
    <Fact>
    Public Sub ReadingsThenDashesWhenTheDeviceStopsThenOpacityAndClosing()
        Using run As New ProgramRun(Sub(config) config.LimitsManager.WriteEnabled = False, "11.5 22.25 33.5 1001.5")
            Dim main = run.WaitForWindow("IXNEBEX Single v\.1\.0\.0\.0")
            For Each shown In {"1001\.5 ", "33\.5 ", "22\.25 ", "11\.50 ", "1\.1811 "}
                run.WaitForWindow(shown)
            Next
            ProgramRun.Click(main, 315, 8)
            run.WaitForWindow("Zamykanie programu")
            run.Click("Nie")
            Assert.False(run.HasExited)
            run.StopDevice()
            run.WaitForWindow("- ")
            Assert.False(run.HasWindow("1001\.5 "))
            ProgramRun.Click(main, 187, 239)
            Thread.Sleep(1000)
            Globals.LoadConfig(Path.Combine(run.Folder, "AppConfig.bin"))
            Assert.InRange(Globals.Config.WindowOpacity, 30, 99)
            ProgramRun.Click(main, 315, 8)
            run.WaitForWindow("Zamykanie programu")
            run.Click("Tak")
            Assert.True(run.HasExited)
        End Using
    End Sub
End Class

Imports System.Threading

Public Class StartTests
    ''' <summary>
    ''' With no device on the configured port: the RS-232 error, then the configuration dialog,
    ''' then the main window with its clock running, which closes once the user says yes; all in
    ''' the language chosen before the start.
    ''' </summary>
    <Fact>
    Public Sub StartWithoutADeviceShowsTheErrorTheDialogAndTheMainWindow()
        Using run As New ProgramRun(Sub(config)
                                        config.IXNEBEX.SerialPortName = "/dev/ttyNONE"
                                        config.LanguageFileName = "English.lng"
                                    End Sub)
            run.WaitForWindow("RS-232 connection failed")
            ProgramRun.XDoTool("key Return")
            run.WaitForWindow("Thermo-hygro-barometer")
            Assert.False(run.HasWindow("RS-232 connection failed"))
            run.Click("Save")
            run.WaitForWindow("IXNEBEX Single v\.1\.0\.0\.0")
            run.WaitForWindow("Pressure")
            Dim clock = run.WaitForWindow("[0-9]{2}:[0-9]{2}:[0-9]{2} ")
            Dim time = ProgramRun.WindowName(clock)
            Thread.Sleep(1500)
            Assert.NotEqual(time, ProgramRun.WindowName(clock))
            Assert.False(run.HasWindow("Thermo-hygro-barometer"))
            Assert.Contains("Uruchamianie", IO.File.ReadAllText(Path.Combine(run.Folder, "Log_Current.log")))
            ProgramRun.Click(run.WaitForWindow("IXNEBEX Single v\.1\.0\.0\.0"), 315, 8)
            run.Click("Yes")
            Assert.True(run.HasExited)
        End Using
    End Sub
End Class

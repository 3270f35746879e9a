Imports IXNEBEX.Configuration

Public Class ConfigTests
    <Fact>
    Public Sub MissingFileGivesDefaultsAndSaveReadsBack()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".bin")
        Globals.LoadConfig(file)
        Assert.Equal("Polski.lng", Globals.Config.LanguageFileName)
        Assert.False(IO.File.Exists(file))

        Globals.Config.IXNEBEX.SerialPortName = "/dev/ttyUSB7"
        Globals.Config.LimitsManager.Humidity.Upper.Enabled = True
        Globals.Config.LimitsManager.Humidity.Upper.Value = 55.5
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.perWeek
        Globals.Config.Save("")
        Globals.LoadConfig(file)

        Assert.Equal("/dev/ttyUSB7", Globals.Config.IXNEBEX.SerialPortName)
        Assert.True(Globals.Config.LimitsManager.Humidity.Upper.Enabled)
        Assert.Equal(55.5, Globals.Config.LimitsManager.Humidity.Upper.Value)
        Assert.Equal(Config.LimitsConfig.WriteSegregation.perWeek, Globals.Config.LimitsManager.Segregation)
        IO.File.Delete(file)
    End Sub
End Class

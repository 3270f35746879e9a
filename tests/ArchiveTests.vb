Imports System.Globalization
Imports IXNEBEX.Configuration
Imports IXNEBEX.DB
Imports IXNEBEX.ThermoHigroBarometers

''' <summary>Readings written into measurement files, and the archive window and report over them.</summary>
Public Class ArchiveTests
    ''' <summary>
    ''' Shared so that one writer serves the whole class, because xUnit builds a new instance of the
    ''' class for each test and this constructor runs each time.
    ''' </summary>
    Private Shared _writer As DatabaseWriter
    Private ReadOnly device As New ThermoHigroBarometerRendatro()

    ''' <summary>
    ''' With these limits, the usual reading is out of range in two places: pressure 1013.2 is above
    ''' the upper limit 1000, and humidity 45.1 is below the lower limit 50. The status checks below
    ''' rely on this, and interval 0 lets every reading be written.
    ''' </summary>
    Public Sub New()
        ProgramState.Fresh()
        With Globals.Config.LimitsManager
            .WriteEnabled = True
            .TimeInterval = 0
            .Pressure.Upper.Enabled = True
            .Pressure.Upper.Value = 1000
            .Humidity.Lower.Enabled = True
            .Humidity.Lower.Value = 50
        End With
        ' The program makes one writer, at the start, when writing is enabled.
        If _writer Is Nothing Then _writer = New DatabaseWriter
        ' Each test starts with no measurement files, so rows left by an earlier test cannot break
        ' the Single and Count checks.
        If Directory.Exists(DatabaseWriter.DatabaseDirectory) Then Directory.Delete(DatabaseWriter.DatabaseDirectory, True)
        Directory.CreateDirectory(DatabaseWriter.DatabaseDirectory)
    End Sub

    ''' <summary>
    ''' Hands the device class one sensor response as if the device had answered: water 12.5, air
    ''' 21.3, humidity 45.1, the given pressure, and state 0. Where the row goes and which statuses
    ''' it gets depend on the limits and segregation set beforehand.
    ''' </summary>
    Private Sub Measure(pressure As String)
        device.SetSensorsData(ProtocolTests.Response("4", "0", "12.5", "21.3", "45.1", pressure, "0"))
    End Sub

    ''' <summary>
    ''' Reads back every row of the named file in the database directory, using the same kind of
    ''' connection and Jet connection string as the program.
    ''' </summary>
    Private Shared Function Read(name As String) As MainDS.MeasurementsDataTable
        Dim data As New MainDS
        Dim adapter As New MainDSTableAdapters.MeasurementsTableAdapter
        ' The program's own OleDb connection (the stand-in), as the archive window makes it.
        adapter.Connection = Activator.CreateInstance(GetType(MainDSTableAdapters.MeasurementsTableAdapter).GetProperty("Connection").PropertyType,
                                                      "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatabaseWriter.DatabaseDirectory & "\" & name & ".mdb")
        adapter.Fill(data.Measurements)
        Return data.Measurements
    End Function

    <Fact>
    Public Sub ReadingIsWrittenWithItsStatesIntoTheFileOfItsSegregation()
        ' These are the expected file names for each segregation. The week counts seven-day blocks
        ' from 1 January, so day of year 15 gives (15 - 1) \ 7 + 1 = 3.
        Dim names As New Dictionary(Of Config.LimitsConfig.WriteSegregation, String) From {
            {Config.LimitsConfig.WriteSegregation.Database, "Measurements"},
            {Config.LimitsConfig.WriteSegregation.perDay, Now.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)},
            {Config.LimitsConfig.WriteSegregation.perWeek, Now.Year & ".Week_" & ((Now.DayOfYear - 1) \ 7 + 1)},
            {Config.LimitsConfig.WriteSegregation.perMonth, Now.ToString("yyyy-MMMM", CultureInfo.InvariantCulture)}}
        For Each segregation In names
            Globals.Config.LimitsManager.Segregation = segregation.Key
            Measure("1013.2")
            ' Single passes only if that file holds exactly one row, which shows that each
            ' segregation wrote to its own file.
            Dim row = Read(segregation.Value).Rows.Cast(Of MainDS.MeasurementsRow)().Single()
            Assert.Equal({1013.2, 45.1, 21.3, 12.5}, {row.Pressure, row.Humidity, row.AirTemperature, row.WaterTemperature})
            ' Expected statuses: 1 because 1013.2 is above 1000, -1 because 45.1 is below 50, and
            ' 0 for both temperatures, which have no limit enabled.
            Assert.Equal({1, -1, 0, 0}, {row.PressureStatus, row.HumidityStatus, row.AirTempStaus, row.WaterTempStatus})
            ' The measurement time is only checked to be within a minute of now, because the test
            ' does not fix it.
            Assert.True(Math.Abs((Now - row.MeasureTime).TotalSeconds) < 60)
        Next
    End Sub

    <Fact>
    Public Sub OnlyReadingsTimeIntervalApartAreWritten()
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.Database
        Measure("1013.2")
        ' The interval rises to an hour only after the first write. The second reading follows at
        ' once, so it falls inside the interval and must be skipped.
        Globals.Config.LimitsManager.TimeInterval = 3600
        Measure("1014.2")
        Assert.Equal(1, Read("Measurements").Rows.Count)
    End Sub

    <Fact>
    Public Sub AFailedInsertIsNotReportedAsWritten()
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.Database
        ' An empty file under the expected name makes the insert fail. The shared MeasureWrited
        ' event must then stay silent.
        File.WriteAllBytes(DatabaseWriter.DatabaseDirectory & "\Measurements.mdb", {})
        Dim written = False
        Dim handler As DatabaseWriter.MeasureWritedEventHandler = Sub(item) written = True
        AddHandler DatabaseWriter.MeasureWrited, handler
        Try
            Measure("1013.2")
        Finally
            ' Removed in Finally because the event is shared and would otherwise stay attached for
            ' later tests.
            RemoveHandler DatabaseWriter.MeasureWrited, handler
        End Try
        Assert.False(written)
    End Sub

    <Fact>
    Public Sub LimitStateBoundsCountAsOk()
        ' While both bounds are off, every value counts as OK, as 10 shows. Once they are on, the
        ' values 20 and 30 at the bounds still count as OK, and only 19.9 and 30.1 beyond them are
        ' too low or too high.
        Dim limits As New Config.LimitsConfig.Limits(20, 30)
        Assert.Equal(MeasureItemStatus.IsOk, DatabaseWriter.GetLimitsState(10, limits))
        limits.Lower.Enabled = True
        limits.Upper.Enabled = True
        Assert.Equal(MeasureItemStatus.IsTooLow, DatabaseWriter.GetLimitsState(19.9, limits))
        Assert.Equal(MeasureItemStatus.IsOk, DatabaseWriter.GetLimitsState(20, limits))
        Assert.Equal(MeasureItemStatus.IsOk, DatabaseWriter.GetLimitsState(30, limits))
        Assert.Equal(MeasureItemStatus.IsTooHigh, DatabaseWriter.GetLimitsState(30.1, limits))
    End Sub

    <Fact>
    Public Sub CurrentLimitsAreSetAgainUnlessStopped()
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.Database
        Measure("1013.2")
        Measure("990.5")
        Dim table = Read("Measurements")
        Globals.Config.LimitsManager.Pressure.Upper.Value = 995
        Globals.Config.LimitsManager.Pressure.Lower.Enabled = True
        Globals.Config.LimitsManager.Pressure.Lower.Value = 991

        ' With the stop flag set, the statuses must stay as written (1 for 1013.2 and 0 for 990.5
        ' against the old limit 1000), and the call must clear the flag.
        DatabaseWriter.przerwijSetCurrentLimits = True
        DatabaseWriter.SetCurrentLimits(table)
        Assert.Equal({1, 0}, table.Rows.Cast(Of MainDS.MeasurementsRow)().Select(Function(r) r.PressureStatus))
        Assert.False(DatabaseWriter.przerwijSetCurrentLimits)

        ' Now the statuses are recomputed against the new range 991 to 995: 1013.2 is above it (1)
        ' and 990.5 is below it (-1).
        DatabaseWriter.SetCurrentLimits(table)
        Assert.Equal({1, -1}, table.Rows.Cast(Of MainDS.MeasurementsRow)().Select(Function(r) r.PressureStatus))
    End Sub

    <Fact>
    Public Sub ArchiveWindowShowsAFileWithStatesAndCharts()
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.perDay
        Measure("1013.2")
        Measure("998.0")
        ' Water temperature is turned off in the config, so its column must be hidden below.
        Globals.Config.PokazTempWody = False
        Using window As New xfrmArchive
            window.Show()
            Assert.Equal({Now.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)}, window.cmbFiles.Properties.Items.Cast(Of String)())
            ' The limit is raised after writing. Statuses of 1 for 1013.2 and 0 for 998.0 against
            ' 1005 then show that Show Measure recomputes them rather than reading the stored
            ' ones.
            Globals.Config.LimitsManager.Pressure.Upper.Value = 1005
            window.cmdShowMeasure.PerformClick()
            ' The progress handler is let go once the limits are set.
            Assert.Null(GetType(DatabaseWriter).GetField("CurrentLimitDelEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing))
            Assert.Equal({1, 0}, window.MainDS.Measurements.Rows.Cast(Of MainDS.MeasurementsRow)().Select(Function(r) r.PressureStatus))
            Assert.Equal(2, window.Chart1.Series("Pressure").Points.Count)
            ' The axis minimum is a twentieth of the data range below the lowest value: 998.0 -
            ' 15.2 / 20 = 997.24.
            Assert.Equal(998.0 - (1013.2 - 998.0) / 20, window.Chart1.ChartAreas("Pressure").AxisY.Minimum, 6)
            Assert.True(window.cmdReport.Enabled)
            Assert.True(window.colPressureStatus.Visible)
            Assert.False(window.colWaterTemperature.Visible)
            window.chkStateVisible.Checked = False
            Assert.False(window.colPressureStatus.Visible)
            Assert.True(window.colHumidity.Visible)
            window.Close()
            ' Closing the window must set the stop flag. The test clears the flag again because it
            ' is shared and would stop recomputation in later tests.
            Assert.True(DatabaseWriter.przerwijSetCurrentLimits)
            DatabaseWriter.przerwijSetCurrentLimits = False
        End Using
    End Sub

    <Fact>
    Public Sub ReportCountsAndSummarizesTheRows()
        Globals.Config.LimitsManager.Segregation = Config.LimitsConfig.WriteSegregation.Database
        Measure("1013.2")
        Measure("999.0")
        Measure("1001.0")
        Dim data As New MainDS
        data.Measurements.Merge(Read("Measurements"))
        Using report As New XtraReport1
            report.DataSource = data
            report.DataMember = "Measurements"
            report.CreateDocument()
            ' Three rows give a count of 3. The mean pressure is (1013.2 + 999.0 + 1001.0) / 3,
            ' about 1004.47, and the minimum is 999.0.
            Assert.Equal("3", report.XrTableCell5.Text)
            Assert.Equal((1013.2 + 999.0 + 1001.0) / 3, Double.Parse(report.XrTableCell24.Text), 2)
            Assert.Equal(999.0.ToString(), report.XrTableCell29.Text)
            ' Against the upper limit 1000, only 999.0 is OK, none is too low, and 1013.2 and
            ' 1001.0 are too high. The disabled lower limit shows as "-".
            Assert.Equal({"1", "0", "2"}, {report.tcPressOkSum.Text, report.XrTableCell44.Text, report.XrTableCell49.Text})
            Assert.Equal({"-", "1000"}, {report.tcPressLow.Text, report.tcPressHi.Text})
            Assert.Equal("50", report.tcHumLo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReportLocalizersPutPLBeforeTheirTexts()
        Dim designer As New ReportDesignerLocalizerPL
        Dim preview As New ReportPreviewLocalizerPL
        Assert.Equal("PL", designer.Language)
        Assert.Equal("PL", preview.Language)
        Assert.Equal("PLPreview", preview.GetLocalizedString(DevExpress.XtraPrinting.Localization.PreviewStringId.PreviewForm_Caption))
        ' The expected text is built from the plain ReportLocalizer for the same id, so the check
        ' holds whatever that base text is.
        Assert.Equal("PL" & New DevExpress.XtraReports.Localization.ReportLocalizer().GetLocalizedString(DevExpress.XtraReports.Localization.ReportStringId.Msg_NoDataSource),
                     designer.GetLocalizedString(DevExpress.XtraReports.Localization.ReportStringId.Msg_NoDataSource))
    End Sub
End Class

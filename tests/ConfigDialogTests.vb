Imports IXNEBEX.Configuration
Imports IXNEBEX.ThermoHigroBarometers
Imports DevExpress.XtraEditors.Controls

Public Class ConfigDialogTests
    ''' <summary>
    ''' Each test starts from fresh program state, because the dialogs read and write the shared
    ''' Globals.Config.
    ''' </summary>
    Public Sub New()
        ProgramState.Fresh()
    End Sub

    ''' <summary>
    ''' Finds the edit's side button as the only Button among its child controls; Single throws if
    ''' there is none or more than one.
    ''' </summary>
    Private Shared Sub ClickEditorButton(edit As DevExpress.XtraEditors.ButtonEdit)
        edit.Controls.OfType(Of Button)().Single().PerformClick()
    End Sub

    <Fact>
    Public Sub SaveStoresEverySettingAndABadEntryKeepsTheDialogOpen()
        Dim lastPort As String
        Using dialog As New xfrmConfigThermoHigroBarometer
            dialog.Show()
            dialog.TabControl.SelectedTabPage = dialog.XtraTabPage4
            Assert.Equal("Temp. wody", dialog.txtT2Name.Text)
            ' Takes the last port the list offers, so the saved name is one the dialog actually
            ' accepts.
            lastPort = CStr(dialog.cmbSerialPort.Properties.Items(dialog.cmbSerialPort.Properties.Items.Count - 1))
            dialog.cmbSerialPort.SelectedItem = lastPort
            dialog.cmbSerialSpeed.Text = "9600"
            dialog.chkEnabledHumidity.Checked = False
            dialog.cmbHotKey.Text = "F7"
            dialog.chkPokazTemperWody.Checked = False
            dialog.txtT2Name.Text = "Woda"
            dialog.ExArchiveHost.Text = "archive"
            dialog.ExArchiveUser.Text = "reader"
            dialog.chkWriteEnabled.Checked = True
            ' Index 2 is expected to be saved as perWeek, which is checked after reloading.
            dialog.cmbSegregation.SelectedIndex = 2
            ' The value uses a decimal comma and is expected back as 1020.5. Pressing the button
            ' is what switches this upper limit on, which the final check shows.
            dialog.bedPressureHigh.Text = "1020,5"
            ClickEditorButton(dialog.bedPressureHigh)
            dialog.chkAutorun.Checked = True

            ' A non-numeric interval must make Save show a message that contains the bad text and
            ' leave the dialog open. OK is the answer given to that message.
            dialog.txtTimeInterval.Text = "ten"
            Dialogs.Answer("OK")
            dialog.cmdSave.PerformClick()
            Assert.Contains("ten", Dialogs.Shown.Last())
            Assert.False(dialog.IsDisposed)

            ' With a valid interval, the same button saves and disposes the dialog.
            dialog.txtTimeInterval.Text = "15"
            dialog.cmdSave.PerformClick()
            Assert.True(dialog.IsDisposed)
        End Using
        ' Autorun is checked through a new AutoRun object rather than through the reloaded config.
        Dim autorun As New AutoRun
        Assert.True(autorun.State)

        ' Reloading from the config file shows that the values reached the file, not only the
        ' in-memory config.
        Globals.LoadConfig(Globals.Config.ParserFileName)
        With Globals.Config
            Assert.Equal({lastPort, "9600", "F7", "Woda", "archive", "reader"},
                         {.IXNEBEX.SerialPortName, .IXNEBEX.SerialPortSpeed.ToString(), .IXNEBEX.HotKey.ToString(), .T2Name, .ExternalArchive.Host, .ExternalArchive.UserName})
            Assert.False(.IXNEBEX.EnabledHumidity)
            Assert.False(.PokazTempWody)
            Assert.True(.LimitsManager.WriteEnabled)
            Assert.Equal(15, .LimitsManager.TimeInterval)
            Assert.Equal(Config.LimitsConfig.WriteSegregation.perWeek, .LimitsManager.Segregation)
            Assert.True(.LimitsManager.Pressure.Upper.Enabled)
            Assert.Equal(1020.5, .LimitsManager.Pressure.Upper.Value)
        End With
    End Sub

    <Fact>
    Public Sub LimitSwitchedOffStaysOff()
        Globals.Config.LimitsManager.Humidity.Upper.Enabled = True
        Using dialog As New xfrmConfigThermoHigroBarometer
            dialog.Show()
            dialog.TabControl.SelectedTabPage = dialog.XtraTabPage4
            ' A Left button marks an enabled limit and a Right button a disabled one. The press
            ' switches the limit off, and after reloading, a new dialog shows Right.
            Assert.Equal(ButtonPredefines.Left, dialog.bedHumidityHigh.Properties.Buttons(0).Kind)
            ClickEditorButton(dialog.bedHumidityHigh)
            dialog.cmdSave.PerformClick()
        End Using
        Globals.LoadConfig(Globals.Config.ParserFileName)
        Assert.False(Globals.Config.LimitsManager.Humidity.Upper.Enabled)
        Using dialog As New xfrmConfigThermoHigroBarometer
            dialog.Show()
            Assert.Equal(ButtonPredefines.Right, dialog.bedHumidityHigh.Properties.Buttons(0).Kind)
        End Using
    End Sub

    ''' <summary>
    ''' The calibration tab opens on the password only; Read shows the device's offsets, Set sends
    ''' edited ones (and the readings move by them): with the direct module, and without it, where
    ''' the module's ready answer and a reading's channel enable the buttons, Reset among them,
    ''' which asks and sets the offsets to zero.
    ''' </summary>
    <Fact>
    Public Sub CalibrationReadSetAndResetAgainstTheDevice()
        ' Runs the whole calibration twice, with and without the direct module. Each pass starts
        ' from fresh state and uses a new device link whose readings are 10, 20, 30 and 1000.
        For Each direct In {True, False}
            ProgramState.Fresh()
            Globals.Config.DirectModule = direct
            ' A new GUID in the path keeps each pass's terminal separate, and Using closes the
            ' link before the next pass.
            Using link As New DeviceLink(Path.Combine(Path.GetTempPath(), "ixnebex-" & Guid.NewGuid().ToString("N")), "10 20 30 1000")
                Globals.Config.IXNEBEX.SerialPortName = link.Port
                ProgramState.OpenWorker()
                Calibrate(direct)
            End Using
        Next
    End Sub

    Private Shared Sub Calibrate(direct As Boolean)
        Using dialog As New xfrmConfigThermoHigroBarometer
            dialog.Show()
            ' Cancel answers the password prompt, so the selection must stay where it was. The
            ' second try, answered with OK and the password, switches to the calibration tab.
            Dialogs.Answer("Cancel")
            dialog.TabControl.SelectedTabPage = dialog.xtabKalibracja
            Assert.NotSame(dialog.xtabKalibracja, dialog.TabControl.SelectedTabPage)
            Dialogs.Answer("OK", "<access-password>")
            dialog.TabControl.SelectedTabPage = dialog.xtabKalibracja
            Assert.Same(dialog.xtabKalibracja, dialog.TabControl.SelectedTabPage)

            ' Each request waits for the answer to the last: a write discards what is not sent yet.
            Dim answered = False
            ' One handler for two events: it marks both the module's ready answer and the
            ' confirmation that offsets were written.
            Dim answer As ThermoHigroBarometerBase.DelegateReceived = Sub(frame) answered = True
            Dim device = Globals.IXNEBEXWorker.IXNEBEX
            AddHandler device.ModulGotowyDoKonfiguracji, answer
            AddHandler device.ZapisanoOffsetyCzujnika, answer
            If Not direct Then
                Assert.False(dialog.cmdIXNEBEXKalibracjaOdczytaj.Enabled)
                dialog.btnInicjalizacja.PerformClick()
                Dialogs.WaitFor(Function() answered)
                Globals.IXNEBEXWorker.Write(IxnebexCommands.GetWartosciCzujnikow())
                Dialogs.WaitFor(Function() dialog.cmdIXNEBEXKalibracjaOdczytaj.Enabled)
            End If
            Dim offsets = Function() dialog.tlstCalibrPrms.Nodes.Select(Function(n) CStr(n("Value"))).ToArray()
            ' The list is cleared before each Read, so waiting for four nodes means the new answer
            ' has filled it.
            dialog.tlstCalibrPrms.ClearNodes()
            dialog.cmdIXNEBEXKalibracjaOdczytaj.PerformClick()
            Dialogs.WaitFor(Function() dialog.tlstCalibrPrms.Nodes.Count = 4)
            Assert.Equal({"0", "0", "0", "0"}, offsets())

            ' The rows are air, humidity, pressure, water.
            Dim values = {"0.5", "1.5", "-2", "0.25"}
            For i = 0 To 3
                ' The edits go straight into the nodes, and Set sends them from there.
                dialog.tlstCalibrPrms.Nodes(i)("Value") = values(i)
            Next
            ' Reset before Set so that the wait sees the answer to this request and not an earlier
            ' one.
            answered = False
            dialog.cmdIXNEBEXKalibracjaUstaw.PerformClick()
            Dialogs.WaitFor(Function() answered)
            dialog.tlstCalibrPrms.ClearNodes()
            dialog.cmdIXNEBEXKalibracjaOdczytaj.PerformClick()
            Dialogs.WaitFor(Function() dialog.tlstCalibrPrms.Nodes.Count = 4)
            Assert.Equal(values, offsets())
            ' Offsets are added to the readings. Humidity 30 + 1.5 = 31.5, pressure 1000 - 2 =
            ' 998, air 20 + 0.5 = 20.5, and water 10 + 0.25 = 10.25.
            Assert.Equal({31.5, 998.0, 20.5, 10.25}, Measure(direct))

            If Not direct Then
                ' The designer hides the reset button, which only the module's ready answer enables.
                dialog.cmdIXNEBEXKalibracjaReset.Visible = True
                ' Yes confirms the reset question. The list is expected to refill with zero
                ' offsets from the device.
                Dialogs.Answer("Yes")
                dialog.tlstCalibrPrms.ClearNodes()
                dialog.cmdIXNEBEXKalibracjaReset.PerformClick()
                Dialogs.WaitFor(Function() dialog.tlstCalibrPrms.Nodes.Count = 4)
                Assert.Equal({"0", "0", "0", "0"}, offsets())
            End If
        End Using
    End Sub

    ''' <summary>A reading as the main window asks for it: humidity, pressure, air, water.</summary>
    Private Shared Function Measure(direct As Boolean) As Double()
        Dim measured As Double() = Nothing
        ' Keeps the first four handler arguments in the order humidity, pressure, air, water, and
        ' ignores the last one.
        Dim handler As ThermoHigroBarometerRendatro.NewMeasureEventHandler = Sub(h, p, a, w, d) measured = {h, p, a, w}
        AddHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        Try
            ' Setups with and without the direct module use different sensor requests, so the
            ' request must match the pass.
            Globals.IXNEBEXWorker.Write(If(direct, IxnebexCommands.DirectGetWartosciCzujnikow(), IxnebexCommands.GetWartosciCzujnikow()))
            Dialogs.WaitFor(Function() measured IsNot Nothing)
        Finally
            ' Removed in Finally because the event is shared and would otherwise outlive the test.
            RemoveHandler ThermoHigroBarometerRendatro.NewMeasure, handler
        End Try
        Return measured
    End Function

    <Fact>
    Public Sub LanguageChosenIsSaved()
        Using dialog As New xfrmConfigLanguage
            dialog.Show()
            ' The names are sorted before comparing, so the order the dialog lists them in does
            ' not matter. Polski.lng must be preselected, with Save disabled until the choice
            ' changes.
            Assert.Equal({"English.lng", "Polski.lng"}, dialog.cmbLanguages.Properties.Items.Cast(Of String)().OrderBy(Function(n) n))
            Assert.Equal("Polski.lng", dialog.cmbLanguages.Text)
            Assert.False(dialog.cmdSave.Enabled)
            dialog.cmbLanguages.SelectedItem = "English.lng"
            Dialogs.Answer("OK")
            dialog.cmdSave.PerformClick()
            ' Saving a new language must show a message that mentions a restart.
            Assert.Contains("restart", Dialogs.Shown.Last())
        End Using
        Globals.LoadConfig(Globals.Config.ParserFileName)
        Assert.Equal("English.lng", Globals.Config.LanguageFileName)
    End Sub

    <Fact>
    Public Sub CharacterListGivesTheNewString()
        Using dialog As New xfrmCharsEdit
            ' Loading the string before Show fills the right list with one entry per character,
            ' such as "Dec: 065 Text: A".
            dialog.SetCurrent("AB")
            dialog.Show()
            Assert.Equal({"Dec: 065 Text: A", "Dec: 066 Text: B"}, dialog.ListBoxControl2.Items.Cast(Of String)())
            ' For the result to be "BC", index 67 of the left list must hold C (code 67). Add
            ' appends C, and deleting index 0 of the right list removes A.
            dialog.ListBoxControl1.SelectedIndex = 67
            dialog.cmdAdd.PerformClick()
            dialog.ListBoxControl2.SelectedIndex = 0
            dialog.cmdDel.PerformClick()
            dialog.cmdSave.PerformClick()
            Assert.Equal("BC", dialog.RetStrVal)
        End Using
    End Sub
End Class

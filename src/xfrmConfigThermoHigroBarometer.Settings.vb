' Loads the thermo-hygro-barometer settings from the shared Configuration.Globals.Config into the
' form's controls, and writes them back when the user saves. On Load the form also subscribes to
' events of the shared worker's ixnebex object, and those handlers may run off the UI thread, so
' they use Invoke. Two pieces of state, isModulGotowy and idCzujnika, are set by those events and
' together decide whether the calibration buttons are usable. A read-offsets event fills the
' tlstCalibrPrms tree with the sensor's correction values. cmdSave_Click copies every control back
' into the config, saves it and closes, or shows the error and keeps the form open.
Partial Public Class xfrmConfigThermoHigroBarometer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The worker in ixnebex outlives this form, so its handlers are detached here. Otherwise a later
    ''' event would call Invoke on a disposed form.
    ''' </summary>
    Private Sub xfrmConfigThermoHigroBarometer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler ixnebex.ModulGotowyDoKonfiguracji, AddressOf ixnebex_ModulGotowyDoKonfiguracji
        RemoveHandler ixnebex.OdczytanoOffsetyCzujnika, AddressOf ixnebex_OdczytanoOffsetyCzujnika
        RemoveHandler ixnebex.OdczytWszystkichCzujnikow, AddressOf ixnebex_OdczytWszystkichCzujnikow
        RemoveHandler ixnebex.ZapisanoOffsetyCzujnika, AddressOf ixnebex_ZapisanoOffsetyCzujnika

        RemoveHandler ixnebex.OdczytKonfiguracji, AddressOf ixnebex_OdczytKonfiguracji
        RemoveHandler ixnebex.ZapisanoKonfiguracje, AddressOf ixnebex_ZapisanoKonfiguracje

        Dispose()
    End Sub

    ''' <summary>
    ''' Handlers are attached only after ixnebex is taken from the worker, and FormClosed removes
    ''' them from that same instance, so Load must run before any calibration event can reach the
    ''' form.
    ''' </summary>
    Private Sub xfrmConfigThermoHigroBarometer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillResource()
        With Configuration.Globals.Config
            chkPokazTemperWody.Checked = Configuration.Globals.Config.PokazTempWody
            txtT2Name.Text = Configuration.Globals.Config.T2Name
            chkDirectModule.Checked = Configuration.Globals.Config.DirectModule
            chkEnabled.Checked = .IXNEBEX.Enabled
            ' ToString gives the enum member name, which cmdSave_Click turns back into a value
            ' with Enum.Parse, so the combo text round-trips only while it matches a member name.
            cmbManufacturer.Text = .IXNEBEX.Manufacturer.ToString
            txtDeviceName.Text = .IXNEBEX.DeviceName
            txtDeviceSerial.Text = .IXNEBEX.DeviceSerial
            cmbSerialPort.Text = .IXNEBEX.SerialPortName
            cmbSerialSpeed.Text = .IXNEBEX.SerialPortSpeed.ToString
            chkEnabledPressure.Checked = .IXNEBEX.EnabledPressure
            chkEnabledHumidity.Checked = .IXNEBEX.EnabledHumidity
            chkEnabledAirThemperature.Checked = .IXNEBEX.EnabledAirThemperature
            chkEnabledWaterThemperature.Checked = .IXNEBEX.EnabledWaterThemperature
            ' Keys.ToString writes combinations as comma-separated names such as "F5, Control", a
            ' form that Enum.Parse in cmdSave_Click accepts.
            cmbHotKey.Text = .IXNEBEX.HotKey.ToString
            With Configuration.Globals.Config
                ExArchiveEnabled.Checked = .ExternalArchive.Enabled
                ExArchiveHost.Text = .ExternalArchive.Host
                ExArchiveDatabase.Text = .ExternalArchive.Database
                ExArchiveUser.Text = .ExternalArchive.UserName
                ExArchivePassword.Text = .ExternalArchive.Password
            End With
        End With

        ' Without an open serial port no calibration frames can arrive, so the calibration tab is
        ' hidden rather than left with buttons that never enable.
        If Configuration.Globals.IXNEBEXWorker.RS232.IsOpen = False Then
            xtabKalibracja.Hide()
        End If

        ixnebex = Configuration.Globals.IXNEBEXWorker.IXNEBEX
        AddHandler ixnebex.ModulGotowyDoKonfiguracji, AddressOf ixnebex_ModulGotowyDoKonfiguracji
        AddHandler ixnebex.OdczytanoOffsetyCzujnika, AddressOf ixnebex_OdczytanoOffsetyCzujnika
        AddHandler ixnebex.OdczytWszystkichCzujnikow, AddressOf ixnebex_OdczytWszystkichCzujnikow
        AddHandler ixnebex.ZapisanoOffsetyCzujnika, AddressOf ixnebex_ZapisanoOffsetyCzujnika

        AddHandler ixnebex.OdczytKonfiguracji, AddressOf ixnebex_OdczytKonfiguracji
        AddHandler ixnebex.ZapisanoKonfiguracje, AddressOf ixnebex_ZapisanoKonfiguracje
        FillLimitsManager()

        Configuration.Globals.Lang.Translate(Me)
        ' The autorun state lives outside Configuration.Globals.Config and is read here and
        ' written first in cmdSave_Click.
        chkAutorun.Checked = autorun.State

        tlstCalibrPrms.BestFitColumns()

        ' In DirectModule mode the read button is enabled at once, without waiting for the
        ' module-ready and sensor-id events that UstawDostepDoKonfiguracji would otherwise
        ' require.
        If Configuration.Globals.Config.DirectModule Then
            btnInicjalizacja.Visible = False
            cmdIXNEBEXKalibracjaOdczytaj.Enabled = True
        End If
    End Sub

    Private Sub ixnebex_OdczytWszystkichCzujnikow(ByVal frame As CommonFrame)
        ' The third data field is taken as the sensor id. Integer.Parse throws if it is not a
        ' whole number, and the id is then range-checked in UstawDostepDoKonfiguracji.
        idCzujnika = Integer.Parse(frame.Data(2))
        ' Invoke runs the button update on the UI thread and blocks this event's thread until it
        ' finishes.
        Invoke(New System.Windows.Forms.MethodInvoker(AddressOf UstawDostepDoKonfiguracji))
    End Sub

    Private Sub ixnebex_ModulGotowyDoKonfiguracji(ByVal frame As CommonFrame)
        ' Nothing in this file resets this flag, so once the module reports ready, access depends
        ' only on the sensor id.
        isModulGotowy = True
        Invoke(New System.Windows.Forms.MethodInvoker(AddressOf UstawDostepDoKonfiguracji))
    End Sub

    Private Sub ixnebex_OdczytanoOffsetyCzujnika(ByVal frame As CommonFrame)
        ' When called from a non-UI thread the method re-enters itself on the UI thread with the
        ' same frame, and that second pass takes the Else branch.
        If Me.InvokeRequired Then
            Me.Invoke(New ThermoHigroBarometers.ThermoHigroBarometerBase.DelegateReceived(AddressOf ixnebex_OdczytanoOffsetyCzujnika), New Object() {frame})
        Else
            ' Clearing inside the unbound-load block means the tree shows only the latest frame,
            ' and the four appends are redrawn once at EndUnboundLoad.
            tlstCalibrPrms.BeginUnboundLoad()
            tlstCalibrPrms.ClearNodes()

            ' The frame layouts differ. In DirectModule mode the id column comes from
            ' frame.Address and the offsets sit in Data(2) to Data(5), for example water in
            ' Data(2) and air in Data(3). Otherwise Data(2) holds the sensor id and every offset
            ' shifts one field up, to Data(3) to Data(6).
            If Configuration.Globals.Config.DirectModule Then
                tlstCalibrPrms.AppendNode(New Object() {frame.Address, "Air temp. offset", Configuration.Globals.Lang.GetText("Air temp. correction"), frame.Data(3)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Address, "Humidity offset", Configuration.Globals.Lang.GetText("Humidity correction"), frame.Data(4)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Address, "Pressure offset", Configuration.Globals.Lang.GetText("Pressure correction"), frame.Data(5)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Address, "Water temp. offset", Configuration.Globals.Lang.GetText("Water temp. correction"), frame.Data(2)}, -1)
            Else
                ' Each node holds the id, a fixed English key, the translated label and the raw
                ' value. Parent -1 makes every node a root.
                tlstCalibrPrms.AppendNode(New Object() {frame.Data(2), "Temperature offset", Configuration.Globals.Lang.GetText("Temperature correction"), frame.Data(4)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Data(2), "Humidity offset", Configuration.Globals.Lang.GetText("Humidity correction"), frame.Data(5)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Data(2), "Pressure offset", Configuration.Globals.Lang.GetText("Pressure correction"), frame.Data(6)}, -1)
                tlstCalibrPrms.AppendNode(New Object() {frame.Data(2), "Water temp. offset", Configuration.Globals.Lang.GetText("Water temp. correction"), frame.Data(3)}, -1)
            End If
            tlstCalibrPrms.EndUnboundLoad()
            tlstCalibrPrms.BestFitColumns()
            ' Enabled here whether or not UstawDostepDoKonfiguracji granted access, since a
            ' successful read is proof the module answered.
            cmdIXNEBEXKalibracjaUstaw.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Attached and detached with the other handlers, but the body is empty, so a write
    ''' confirmation leaves the form unchanged.
    ''' </summary>
    Private Sub ixnebex_ZapisanoOffsetyCzujnika(ByVal frame As CommonFrame)

    End Sub

    Private Sub ixnebex_OdczytKonfiguracji(ByVal frame As CommonFrame)

    End Sub

    Private Sub ixnebex_ZapisanoKonfiguracje(ByVal frame As CommonFrame)

    End Sub

    Private Sub UstawDostepDoKonfiguracji()
        ' All three calibration buttons are enabled only when the module is ready and the sensor
        ' id is 0 to 15. For example, id 16 or -1 disables them even after the module is ready.
        Dim dostep As Boolean = isModulGotowy AndAlso idCzujnika > -1 AndAlso idCzujnika < 16
        cmdIXNEBEXKalibracjaOdczytaj.Enabled = dostep
        cmdIXNEBEXKalibracjaReset.Enabled = dostep
        cmdIXNEBEXKalibracjaUstaw.Enabled = dostep
    End Sub

    Private Sub FillLimitsManager()
        With Configuration.Globals.Config.LimitsManager
            chkWriteEnabled.Checked = .WriteEnabled
            txtTimeInterval.Text = .TimeInterval

            ' The combo items are filled before SelectedIndex is set from the enum, and
            ' SaveLimitsManager casts the index back. The item order AllInOne, Daily, Weekly,
            ' Monthly therefore decides which WriteSegregation each choice means.
            FillSegregation()
            cmbSegregation.SelectedIndex = CInt(.Segregation)

            SetButtonEdit(bedHumidityLow, .Humidity.Lower.Value, .Humidity.Lower.Enabled)
            SetButtonEdit(bedHumidityHigh, .Humidity.Upper.Value, .Humidity.Upper.Enabled)

            SetButtonEdit(bedPressureLow, .Pressure.Lower.Value, .Pressure.Lower.Enabled)
            SetButtonEdit(bedPressureHigh, .Pressure.Upper.Value, .Pressure.Upper.Enabled)

            SetButtonEdit(bedTAirLow, .AirThemperature.Lower.Value, .AirThemperature.Lower.Enabled)
            SetButtonEdit(bedTAirHigh, .AirThemperature.Upper.Value, .AirThemperature.Upper.Enabled)

            SetButtonEdit(bedTWaterLow, .WaterThemperature.Lower.Value, .WaterThemperature.Lower.Enabled)
            SetButtonEdit(bedTWaterHigh, .WaterThemperature.Upper.Value, .WaterThemperature.Upper.Enabled)
        End With
    End Sub

    Private Sub SaveLimitsManager()
        With Configuration.Globals.Config.LimitsManager
            .WriteEnabled = chkWriteEnabled.Checked
            ' CInt throws on non-numeric text, and the exception reaches the Catch in
            ' cmdSave_Click before Config.Save is called.
            .TimeInterval = CInt(txtTimeInterval.Text)
            .Segregation = CType(cmbSegregation.SelectedIndex, Configuration.Config.LimitsConfig.WriteSegregation)
            SetLimit(bedHumidityLow, .Humidity.Lower)
            SetLimit(bedHumidityHigh, .Humidity.Upper)
            SetLimit(bedPressureLow, .Pressure.Lower)
            SetLimit(bedPressureHigh, .Pressure.Upper)
            SetLimit(bedTAirLow, .AirThemperature.Lower)
            SetLimit(bedTAirHigh, .AirThemperature.Upper)
            SetLimit(bedTWaterLow, .WaterThemperature.Lower)
            SetLimit(bedTWaterHigh, .WaterThemperature.Upper)
        End With
    End Sub

    Private Sub SetLimit(ByVal bed As DevExpress.XtraEditors.ButtonEdit, ByRef l As Configuration.Config.LimitsConfig.Limit)
        Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Both comma and period are replaced with the current culture's decimal separator, so
        ' "12,5" and "12.5" both parse as 12.5 whatever the culture.
        l.Value = Double.Parse(bed.Text.Replace(",", decimalSeparator).Replace(".", decimalSeparator))

        ' The button's arrow kind is the only record of whether the limit is active. Right means
        ' disabled and Left means enabled, the same encoding SetButtonEdit writes.
        If bed.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right Then
            l.Enabled = False
        Else
            l.Enabled = True
        End If
    End Sub

    Private Sub SetButtonEdit(ByVal bed As DevExpress.XtraEditors.ButtonEdit, ByVal var As Double, ByVal checked As Boolean)
        ' The implicit Double-to-String conversion uses the current culture, so a comma culture
        ' shows "12,5", which SetLimit accepts back.
        bed.Text = var
        ' An enabled limit gets a Left arrow on a white background, and a disabled one a Right
        ' arrow on grey, which SetLimit later reads back as the Enabled flag.
        If checked Then
            bed.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left
            bed.BackColor = System.Drawing.Color.White
        Else
            bed.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            bed.BackColor = System.Drawing.Color.Gainsboro
        End If
    End Sub


    Private Sub FillSegregation()
        ' Clearing first keeps repeated calls from duplicating items. SelectedIndex -1 leaves
        ' nothing chosen until the caller sets it.
        cmbSegregation.Properties.Items.Clear()
        cmbSegregation.Properties.Items.Add(Configuration.Globals.Lang.GetText(Translation.msg.AllInOne))
        cmbSegregation.Properties.Items.Add(Configuration.Globals.Lang.GetText(Translation.msg.Daily))
        cmbSegregation.Properties.Items.Add(Configuration.Globals.Lang.GetText(Translation.msg.Weekly))
        cmbSegregation.Properties.Items.Add(Configuration.Globals.Lang.GetText(Translation.msg.Monthly))
        cmbSegregation.SelectedIndex = -1
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Set before the Try, so the autorun change applies even if a later parse fails and the
        ' form stays open.
        autorun.State = chkAutorun.Checked

        Try

            ' Each value goes straight into the shared config, so a failure partway leaves the
            ' earlier fields changed in memory but not saved to disk.
            Configuration.Globals.Config.DirectModule = chkDirectModule.Checked
            Configuration.Globals.Config.PokazTempWody = chkPokazTemperWody.Checked
            Configuration.Globals.Config.T2Name = txtT2Name.Text
            With Configuration.Globals.Config
                With .IXNEBEX
                    .Enabled = chkEnabled.Checked
                    ' Enum.Parse throws if the combo text is not a ixnebexManufacturer name.
                    .Manufacturer = [Enum].Parse(GetType(Configuration.Config.ixnebexManufacturer), cmbManufacturer.Text)
                    .DeviceName = txtDeviceName.Text
                    .DeviceSerial = txtDeviceSerial.Text
                    .SerialPortName = cmbSerialPort.Text
                    .SerialPortSpeed = CInt(cmbSerialSpeed.Text)
                    .EnabledPressure = chkEnabledPressure.Checked
                    .EnabledHumidity = chkEnabledHumidity.Checked
                    .EnabledAirThemperature = chkEnabledAirThemperature.Checked
                    .EnabledWaterThemperature = chkEnabledWaterThemperature.Checked
                    ' Throws for text that is not a Keys name, and the Catch below reports the
                    ' message.
                    .HotKey = [Enum].Parse(GetType(System.Windows.Forms.Keys), cmbHotKey.Text)
                End With
            End With

            With Configuration.Globals.Config
                With .ExternalArchive
                    .Enabled = ExArchiveEnabled.Checked
                    .Host = ExArchiveHost.Text
                    .Database = ExArchiveDatabase.Text
                    .UserName = ExArchiveUser.Text
                    .Password = ExArchivePassword.Text
                End With
            End With

            SaveLimitsManager()
            Configuration.Globals.Config.Save("")
            ' The form closes only after Save returns. Any exception above skips this line, and
            ' its message is shown with the translated error title.
            Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Configuration.Globals.Lang.GetText(Translation.msg.Title_error))
        End Try

    End Sub
End Class

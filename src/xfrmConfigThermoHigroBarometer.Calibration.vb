Option Compare Text

Imports System.Globalization
Imports System.Threading

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class xfrmConfigThermoHigroBarometer
    Inherits DevExpress.XtraEditors.XtraForm

    Sub FillResource()
        ' The translated placeholder goes in first, so the real port names follow it in the list.
        cmbSerialPort.Properties.Items.Add(Configuration.Globals.Lang.GetText("[select]"))
        cmbSerialPort.Properties.Items.AddRange(My.Computer.Ports.SerialPortNames)
        Dim values() As Integer = {1200, 2400, 4800, 9600, 14400, 19200, 38400, 56000, 57600, 115200, 128000, 256000}
        cmbSerialSpeed.Properties.Items.AddRange(values)
        cmbHotKey.Properties.Items.AddRange(New Keys() {Keys.F1, Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, Keys.F9, Keys.F10, Keys.F11, Keys.F12})
        ' The manufacturer list shows the enum's member names as text, in declaration order.
        cmbManufacturer.Properties.Items.AddRange([Enum].GetNames(GetType(Configuration.Config.ixnebexManufacturer)))
    End Sub

    Private Sub cmdAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnuluj.Click
        Me.Close()
    End Sub

    Private Sub cmdIXNEBEXKalibracjaOdczytaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIXNEBEXKalibracjaOdczytaj.Click
        ' Direct mode sends the command with no sensor id; otherwise the request is addressed to
        ' idCzujnika.
        If Configuration.Globals.Config.DirectModule Then
            Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.DirectGetKalibracja)
        Else
            Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.GetKalibracja(idCzujnika))
        End If
    End Sub

    Private Sub cmdIXNEBEXKalibracjaUstaw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIXNEBEXKalibracjaUstaw.Click
        If (tlstCalibrPrms.Nodes.Count < 3) Then
            Exit Sub
        End If
        Try
            ' Rows are read by position: 0 air, 1 humidity, 2 pressure, 3 water. The commands
            ' below take water first, so keep both orders in step if rows change.
            Dim airOffset As Double = ToDouble(tlstCalibrPrms.Nodes(0)("Value"))
            Dim humidityOffset As Double = ToDouble(tlstCalibrPrms.Nodes(1)("Value"))
            Dim pressureOffset As Double = ToDouble(tlstCalibrPrms.Nodes(2)("Value"))
            Dim waterOffset As Double = ToDouble(tlstCalibrPrms.Nodes(3)("Value"))
            If Configuration.Globals.Config.DirectModule Then
                Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.DirectSetKalibracja(waterOffset, airOffset, humidityOffset, pressureOffset))
            Else
                Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.SetKalibracja(idCzujnika, waterOffset, airOffset, humidityOffset, pressureOffset))
            End If

        Catch ex As Exception
            ' Any failure while reading or parsing a row, or while sending, ends here with a
            ' selection-error message, and nothing is written.
            XtraMessageBox.Show(Configuration.Globals.Lang.GetText(Translation.msg.MSG_Select_parameter_to_update), Configuration.Globals.Lang.GetText(Translation.msg.Title_Selection_error))
        End Try
    End Sub

    Public Shared Function ToDouble(ByVal value As String) As Double
	    Dim result As Double = 0.0
	    ' NumberStyles.Any with the current culture accepts separators, signs and currency
	    ' symbols. Under a comma-decimal culture, "1,5" yields 1.5.
	    If Double.TryParse(value, NumberStyles.Any, NumberFormatInfo.CurrentInfo, result) Then
		    Return result
	    End If
	    ' This fallback parses invariant text such as "1.5". It throws when neither culture
	    ' accepts the text, and that exception reaches the caller's Catch.
	    Return Double.Parse(value, NumberFormatInfo.InvariantInfo)
    End Function


    Private Sub cmdIXNEBEXKalibracjaReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIXNEBEXKalibracjaReset.Click
        ' Only an explicit Yes goes on; No, Cancel or closing the box leaves the calibration
        ' untouched.
        If XtraMessageBox.Show(Configuration.Globals.Lang.GetText(Translation.msg.Question_Are_you_sure_you_wish_to_0, Configuration.Globals.Lang.GetText(Translation.msg.Txt_reset_calibration_parameters)), Configuration.Globals.Lang.GetText(Translation.msg.Title_Default_settings), MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        If Configuration.Globals.Config.DirectModule Then
            Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.DirectSetKalibracja(0, 0, 0, 0))
        Else
            ' In addressed mode the reset is the default-configuration command, not zero offsets
            ' for one sensor.
            Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.SetConfigDomyslne)
        End If
        Application.DoEvents()
        ' The read request goes out only after DoEvents and a 500 ms pause, so the refreshed list
        ' follows the reset.
        Threading.Thread.Sleep(500)
        cmdIXNEBEXKalibracjaOdczytaj_Click(Nothing, Nothing)
    End Sub

    Private Sub TabControl_Selecting(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageCancelEventArgs) Handles TabControl.Selecting
        ' Only real selections of the calibration tab are checked; other actions and pages pass
        ' through.
        If e.Action <> Windows.Forms.TabControlAction.Selecting Then
            Exit Sub
        End If
        If e.Page IsNot xtabKalibracja Then
            Exit Sub
        End If
        If isUserLogged = True Then
            Exit Sub
        End If
        If InputBox(Configuration.Globals.Lang.GetText(Translation.msg.Txt_Password), Configuration.Globals.Lang.GetText(Translation.msg.Title_Access_permition)).ToString <> "<access-password>" Then
            e.Cancel = True
        Else
            ' Once set, isUserLogged stays true, so later visits to the tab skip the prompt.
            isUserLogged = True
        End If
    End Sub

    Private Sub Check_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles bedTAirHigh.ButtonClick, bedTAirLow.ButtonClick, bedPressureHigh.ButtonClick, bedPressureLow.ButtonClick, bedHumidityHigh.ButtonClick, bedHumidityLow.ButtonClick, bedTWaterLow.ButtonClick, bedTWaterHigh.ButtonClick
        ' The button's Kind doubles as the threshold's on/off state, as SetButtonEdit and
        ' SetLimit read it. Left with a white background marks it on, and Right with grey marks
        ' it off.
        If e.Button.Kind = ButtonPredefines.Right Then
            e.Button.Kind = ButtonPredefines.Left
            DirectCast(sender, ButtonEdit).BackColor = Color.White
        Else
            e.Button.Kind = ButtonPredefines.Right
            DirectCast(sender, ButtonEdit).BackColor = Color.Gainsboro
        End If
    End Sub

    Private Sub btnInicjalizacja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInicjalizacja.Click
        Configuration.Globals.IXNEBEXWorker.Write(IxnebexCommands.GetKalibracjaLoad)
    End Sub

    Private Sub chkWriteEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWriteEnabled.CheckedChanged
        ' The group's expanded state follows the check box in both directions.
        Me.LayoutControlGroup6.Expanded = chkWriteEnabled.Checked
    End Sub

    Private Sub chkPokazTemperWody_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPokazTemperWody.CheckedChanged
        Me.txtT2Name.Enabled = chkPokazTemperWody.Checked
    End Sub

End Class

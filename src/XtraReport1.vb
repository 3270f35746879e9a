' Builds a printable report of measurements: just before printing it records the measurement row
' count and fills the limit cells from the global limits configuration, showing "-" for any
' disabled limit.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Public Class XtraReport1

    ''' <summary>
    ''' Count is set from the Measurements row count at BeforePrint, and PressOkSum from the
    ''' tcPressOkSum summary once it is calculated.
    ''' </summary>
    Private Count As Integer, PressOkSum As Integer

#Region "Methods"

    Public Sub SetModuleInfo(ByVal info As String)
        lblModuleInfo.Text = info
    End Sub

    ''' <summary>
    ''' The limits are refreshed here, so the printout reflects the configuration at print time.
    ''' </summary>
    Private Sub XtraReport1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        'ile jest pomiarów
        Count = CInt(Me.DataSource.Measurements.Rows.Count)

        SetLimits()

    End Sub

    ''' <summary>
    ''' CInt throws if the summary value is not convertible to a number.
    ''' </summary>
    Private Sub tcPressOkSum_SummaryCalculated(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles tcPressOkSum.SummaryCalculated
        PressOkSum = CInt(e.Value)
    End Sub

    ''' <summary>
    ''' IIf evaluates both branches, so each Value is read even when its limit is disabled; for
    ''' example, an enabled lower pressure limit of 950 prints "950", and a disabled one prints "-".
    ''' </summary>
    Public Sub SetLimits()
        With Configuration.Globals.Config.LimitsManager

            'pressure
            tcPressLow.Text = CStr(IIf(.Pressure.Lower.Enabled, .Pressure.Lower.Value, "-"))
            tcPressHi.Text = CStr(IIf(.Pressure.Upper.Enabled, .Pressure.Upper.Value, "-"))

            'humidity
            tcHumLo.Text = CStr(IIf(.Humidity.Lower.Enabled, .Humidity.Lower.Value, "-"))
            tcHumHi.Text = CStr(IIf(.Humidity.Upper.Enabled, .Humidity.Upper.Value, "-"))

            'air temperature
            tcAirLo.Text = CStr(IIf(.AirThemperature.Lower.Enabled, .AirThemperature.Lower.Value, "-"))
            tcAirHi.Text = CStr(IIf(.AirThemperature.Upper.Enabled, .AirThemperature.Upper.Value, "-"))

            'water temperature
            tcWatLo.Text = CStr(IIf(.WaterThemperature.Lower.Enabled, .WaterThemperature.Lower.Value, "-"))
            tcWatHi.Text = CStr(IIf(.WaterThemperature.Upper.Enabled, .WaterThemperature.Upper.Value, "-"))

        End With
    End Sub

#End Region

End Class

Imports System.Windows.Forms.DataVisualization.Charting
Imports IXNEBEX.Charts
Imports IXNEBEX.Configuration
Imports IXNEBEX.ThermoHigroBarometers

''' <summary>
''' Live chart: each reading that ThermoHigroBarometerRendatro.NewMeasure reports is plotted
''' against time, every area scaled by MyChart.SetAreaScale and banded with the limits.
''' </summary>
Public Class xfrmChart
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Holds one chart area per reading, each paired with a series of the same name.
    ''' </summary>
    Friend ReadOnly Chart1 As New Chart With {.Dock = DockStyle.Fill, .BackColor = Color.WhiteSmoke}

    Public Sub New()
        Text = "Wykres pomiarów"
        ClientSize = New Size(760, 620)
        With Globals.Config.LimitsManager
            ' The last two numbers go to SetStripLineY as the outer ends of the red and orange
            ' bands; for pressure the defaults give 0 to 950 and 1050 to 1200.
            AddArea("Pressure", "Pressure [hPa]", .Pressure, 0, 1200)
            AddArea("Humidity", "Humidity [%]", .Humidity, 0, 100)
            AddArea("Air", "Air T. [°C]", .AirThemperature, -50, 100)
            ' The area and series name stays "Water" whatever T2Name says, so the keys in Draw
            ' still match; without this area, no water points are plotted.
            If Globals.Config.PokazTempWody Then AddArea("Water", Globals.Config.T2Name, .WaterThemperature, -50, 100)
        End With
        Controls.Add(Chart1)
        ' Runs after every area and series exists, so their titles can be translated as well.
        Globals.Lang.Translate(Me)
        ' The event is shared and this handler stays attached until NieRysuj, which OnFormClosed
        ' calls.
        AddHandler ThermoHigroBarometerRendatro.NewMeasure, AddressOf NewMeasure
    End Sub

    ''' <summary>Red bands reach down from the lower limit, orange ones up from the upper limit.</summary>
    Private Sub AddArea(ByVal name As String, ByVal title As String, ByVal limits As Config.LimitsConfig.Limits, ByVal lowest As Double, ByVal highest As Double)
        Dim area As New ChartArea With {.Name = name, .BackColor = Color.Gainsboro}
        area.AxisY.Title = title
        area.AxisX.LabelStyle.Format = "HH:mm:ss"
        area.AxisY.LabelStyle.Format = "#0.00"
        MyChart.SetStripLineY(area, limits.Lower, Color.Red, lowest)
        MyChart.SetStripLineY(area, limits.Upper, Color.Orange, highest)
        Chart1.ChartAreas.Add(area)
        ' Draw looks up each value by this name, so every series name must be a key of both
        ' dictionaries in Draw.
        Chart1.Series.Add(New Series With {.Name = name, .ChartArea = name, .ChartType = SeriesChartType.FastLine, .BorderWidth = 2,
                                           .XValueType = ChartValueType.DateTime})
    End Sub

    Private Sub NewMeasure(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal Gestosc As Double)
        ' Readings that arrive before the handle exists or after disposal are dropped; BeginInvoke
        ' queues the drawing without making the device thread wait.
        If Not IsHandleCreated OrElse IsDisposed Then Return
        BeginInvoke(New ThermoHigroBarometerRendatro.NewMeasureDelegate(AddressOf Draw), Humidity, Pressure, AirThemp, WaterThemp, Gestosc)
    End Sub

    Private Sub Draw(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal Gestosc As Double)
        ' The density value (Gestosc) is passed along but never plotted.
        Dim values As New Dictionary(Of String, Double) From {{"Pressure", Pressure}, {"Humidity", Humidity}, {"Air", AirThemp}, {"Water", WaterThemp}}
        Dim limits = Globals.Config.LimitsManager
        Dim areaLimits As New Dictionary(Of String, Config.LimitsConfig.Limits) From {
            {"Pressure", limits.Pressure}, {"Humidity", limits.Humidity}, {"Air", limits.AirThemperature}, {"Water", limits.WaterThemperature}}
        For Each seria As Series In Chart1.Series
            ' Each series gets one point per reading, taking the time from Now when the point is
            ' added.
            seria.Points.AddXY(Now, values(seria.Name))
            ' The area is rescaled with the limits of its own reading, so the bands and the points
            ' stay in view together.
            MyChart.SetAreaScale(Chart1, seria, Now, areaLimits(seria.Name))
        Next
        Chart1.Invalidate()
    End Sub

    ''' <summary>Stops drawing: new readings no longer reach this window.</summary>
    Public Sub NieRysuj()
        ' Detaching a handler that is no longer attached does nothing, so a later OnFormClosed
        ' call after NieRysuj is harmless.
        RemoveHandler ThermoHigroBarometerRendatro.NewMeasure, AddressOf NewMeasure
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        NieRysuj()
        MyBase.OnFormClosed(e)
    End Sub
End Class

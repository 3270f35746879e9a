Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports IXNEBEX.Configuration.Config.LimitsConfig

Namespace Charts
Public Class MyChart

    ''' <summary>
    ''' Draws a translucent band on the Y axis between the limit value and bandEdge, and nothing
    ''' when the limit is disabled. For example, a limit of 20 with bandEdge 35 gives a band from 20
    ''' that is 15 wide.
    ''' </summary>
    Public Shared Sub SetStripLineY(ByVal area As ChartArea, ByVal limit As Limit, ByVal color As Color, ByVal bandEdge As Double)
        If (limit.Enabled = False) Then
            Return
        End If
        Dim strip As New StripLine
        strip.BackColor = Color.FromArgb(32, color)
        strip.BorderColor = Color.FromArgb(128, color)
        ' The band starts at the lower of the two values, so that the width below stays positive
        ' whichever side the limit is on.
        If (limit.Value < bandEdge) Then
            strip.IntervalOffset = limit.Value
        Else
            strip.IntervalOffset = bandEdge
        End If
        strip.StripWidth = Math.Abs(bandEdge - limit.Value)
        area.AxisY.StripLines.Add(strip)
    End Sub

    ''' <summary>
    ''' Set scale of X axis from the first point (optionally with range in seconds)
    '''         and of Y axis with range = extreme values (including enabled limits) +/- 5%
    ''' </summary>
    Public Shared Sub SetAreaScale(ByVal chart As Chart, ByVal seria As Series, ByVal dateNow As DateTime, ByVal limits As Limits, Optional ByVal rangeX As Double = 0)

        If (rangeX > 0) Then
            ' The series needs at least one point, because Points(0) is read here and below.
            Dim OleDate As DateTime = DateTime.FromOADate(seria.Points(0).XValue)
            chart.ChartAreas(seria.ChartArea).AxisX.Maximum = OleDate.AddSeconds(rangeX).ToOADate()
        End If

        chart.ChartAreas(seria.ChartArea).AxisX.Minimum = seria.Points(0).XValue


        Dim minValue As Double = seria.Points.FindMinByValue.YValues(0)
        Dim maxValue As Double = seria.Points.FindMaxByValue.YValues(0)

        If (limits.Lower.Enabled = True) Then
            If (minValue > limits.Lower.Value) Then minValue = limits.Lower.Value
        End If

        If (limits.Upper.Enabled = True) Then
            If (maxValue < limits.Upper.Value) Then maxValue = limits.Upper.Value
        End If

        ' The margin is 5% of the span. For example, min 10 and max 30 give 1, so the axis runs
        ' from 9 to 31.
        Dim interval As Double = Math.Abs(maxValue - minValue) / 20

        ' If all points are equal and no limit widens the span, a zero margin would make the axis
        ' Minimum equal its Maximum.
        If (interval = 0) Then interval = 0.01

        chart.ChartAreas(seria.ChartArea).AxisY.Minimum = minValue - interval
        chart.ChartAreas(seria.ChartArea).AxisY.Maximum = maxValue + interval
    End Sub

End Class
End Namespace

' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException from Chart.DataBind, Chart.SaveImage and FindMin/MaxByValue. The chart
' paints each chart area at its Position, with its series as lines over its axes'
' Minimum..Maximum and its strip lines; DataBind fills each series from DataSource by
' XValueMember and YValueMembers; SaveImage writes what it paints.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum IntervalAutoMode
        VariableCount
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
        StaggeredLabels = 4
        WordWrap = 64
    End Enum

    Public Enum DateTimeIntervalType
        Auto
        Seconds
    End Enum

    Public Enum GradientStyle
        TopBottom
    End Enum

    Public Enum ChartDashStyle
        Solid
    End Enum

    Public Enum AxisEnabled
        [True]
    End Enum

    Public Enum SeriesChartType
        FastLine
    End Enum

    Public Enum ChartValueType
        [DateTime]
    End Enum

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Font As Font
        Public Property Format As String = ""
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
        Public Property IntervalType As DateTimeIntervalType
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class AxisScrollBar
        Public Property LineColor As Color
        Public Property Size As Double
    End Class

    Public Class StripLine
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property IntervalOffset As Double
        Public Property StripWidth As Double
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property LineColor As Color = Color.Black
        Public Property Enabled As AxisEnabled
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsLabelAutoFit As Boolean = True
        Public Property IsStartedFromZero As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property ScrollBar As New AxisScrollBar
        Public ReadOnly Property StripLines As New List(Of StripLine)
        ''' <summary>NaN until set: the axis then spans the points.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public Property AlignWithChartArea As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property BackColor As Color = Color.White
        Public Property BackSecondaryColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property InnerPlotPosition As New ElementPosition

        Public ReadOnly Property Axes As Axis()
            Get
                Return {AxisX, AxisY}
            End Get
        End Property
    End Class

    Public Class DataPoint
        Public Sub New(x As Double, y As Double)
            XValue = x
            YValues = {y}
        End Sub

        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(x As Object, y As Object) As Integer
            Dim xValue = If(TypeOf x Is DateTime, CDate(x).ToOADate(), Convert.ToDouble(x))
            Add(New DataPoint(xValue, Convert.ToDouble(y)))
            Return Count - 1
        End Function

        Public Function FindMinByValue() As DataPoint
            Return Me.OrderBy(Function(p) p.YValues(0)).FirstOrDefault()
        End Function

        Public Function FindMaxByValue() As DataPoint
            Return Me.OrderByDescending(Function(p) p.YValues(0)).FirstOrDefault()
        End Function
    End Class

    Public Class DataPointCustomProperties
        Public Property Color As Color
        Public Property MarkerBorderColor As Color
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.RoyalBlue
        Public Property BorderWidth As Integer = 1
        Public Property XValueMember As String = ""
        Public Property XValueType As ChartValueType
        Public Property YValueMembers As String = ""
        Public ReadOnly Property EmptyPointStyle As New DataPointCustomProperties
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Title
        Public Property Text As String = ""
    End Class

    Public Class NamedCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly _name As Func(Of T, String)

        Public Sub New(name As Func(Of T, String))
            _name = name
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(x) _name(x) = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)(Function(a) a.Name)
        Public ReadOnly Property Series As New NamedCollection(Of Series)(Function(s) s.Name)
        Public ReadOnly Property Titles As New List(Of Title)
        Public Property DataSource As Object
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color

        ''' <summary>Fills each series from the data source's first table (or the table itself).</summary>
        Public Sub DataBind()
            Dim table = TryCast(DataSource, DataTable)
            Dim data = TryCast(DataSource, DataSet)
            If table Is Nothing AndAlso data IsNot Nothing AndAlso data.Tables.Count > 0 Then table = data.Tables(0)
            For Each s In Series
                s.Points.Clear()
                ' YValueMembers is looked up as a single column name, so a comma-separated list of
                ' Y members, which the real Chart accepts, matches no column here and leaves that
                ' series with no points.
                If table Is Nothing OrElse Not table.Columns.Contains(s.XValueMember) OrElse Not table.Columns.Contains(s.YValueMembers) Then Continue For
                For Each row As DataRow In table.Rows
                    If IsDBNull(row(s.XValueMember)) OrElse IsDBNull(row(s.YValueMembers)) Then Continue For
                    s.Points.AddXY(row(s.XValueMember), row(s.YValueMembers))
                Next
            Next
            Invalidate()
        End Sub

        Public Sub SaveImage(stream As Stream, format As ImageFormat)
            Using picture As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g = Graphics.FromImage(picture)
                    Draw(g, New Rectangle(Point.Empty, picture.Size))
                End Using
                picture.Save(stream, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Draw(g As Graphics, bounds As Rectangle)
            g.Clear(BackColor)
            ' Titles in the Titles list are never drawn here, unlike the real Chart, which draws
            ' each title on the chart.
            For i = 0 To ChartAreas.Count - 1
                Dim area = ChartAreas(i)
                Dim box As RectangleF
                If area.Position.Auto Then
                    box = New RectangleF(bounds.X, bounds.Y + bounds.Height * i / ChartAreas.Count, bounds.Width, bounds.Height / ChartAreas.Count)
                Else
                    box = New RectangleF(bounds.Width * area.Position.X / 100, bounds.Height * area.Position.Y / 100,
                                         bounds.Width * area.Position.Width / 100, bounds.Height * area.Position.Height / 100)
                End If
                PaintArea(g, area, Rectangle.Round(box))
            Next
        End Sub

        Private Sub PaintArea(g As Graphics, area As ChartArea, box As Rectangle)
            Dim plot As New Rectangle(box.X + 60, box.Y + 6, box.Width - 70, box.Height - 26)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim points = Series.Where(Function(s) s.ChartArea = area.Name).SelectMany(Function(s) s.Points).ToList()
            Dim minX = Limit(area.AxisX.Minimum, points.Select(Function(p) p.XValue), True)
            Dim maxX = Limit(area.AxisX.Maximum, points.Select(Function(p) p.XValue), False)
            Dim minY = Limit(area.AxisY.Minimum, points.Select(Function(p) p.YValues(0)), True)
            Dim maxY = Limit(area.AxisY.Maximum, points.Select(Function(p) p.YValues(0)), False)
            If maxX <= minX Then maxX = minX + 1
            If maxY <= minY Then maxY = minY + 1
            Dim toX = Function(x As Double) CSng(plot.Left + (x - minX) / (maxX - minX) * plot.Width)
            Dim toY = Function(y As Double) CSng(plot.Bottom - (y - minY) / (maxY - minY) * plot.Height)

            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, plot)
            End Using
            g.SetClip(plot)
            For Each strip In area.AxisY.StripLines
                Dim top = toY(strip.IntervalOffset + strip.StripWidth)
                Dim bottom = toY(strip.IntervalOffset)
                Using fill As New SolidBrush(strip.BackColor)
                    g.FillRectangle(fill, plot.Left, top, plot.Width, bottom - top)
                End Using
            Next
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Every series is drawn as a plain polyline whatever its ChartType, and no MajorGrid
            ' lines are drawn, while the real Chart draws the grid lines at each interval.
            For Each s In Series.Where(Function(x) x.ChartArea = area.Name AndAlso x.Points.Count > 1)
                Using pen As New Pen(s.Color, s.BorderWidth)
                    g.DrawLines(pen, s.Points.Select(Function(p) New PointF(toX(p.XValue), toY(p.YValues(0)))).ToArray())
                End Using
            Next
            g.ResetClip()
            Using border As New Pen(area.BorderColor)
                g.DrawRectangle(border, plot)
            End Using
            Dim font = If(area.AxisY.LabelStyle.Font, Me.Font)
            Dim yFormat = If(String.IsNullOrEmpty(area.AxisY.LabelStyle.Format), "G5", area.AxisY.LabelStyle.Format)
            ' The Y axis gets just two labels, at its minimum and maximum, instead of one label
            ' per interval as in the real Chart, so LabelStyle.Interval and its offsets have no
            ' effect here.
            TextRenderer.DrawText(g, maxY.ToString(yFormat), font, New Point(box.X, plot.Top), ForeColor)
            TextRenderer.DrawText(g, minY.ToString(yFormat), font, New Point(box.X, plot.Bottom - font.Height), ForeColor)
            TextRenderer.DrawText(g, area.AxisY.Title, font, New Point(box.X, plot.Top + plot.Height \ 2 - font.Height \ 2), area.AxisY.TitleForeColor)
            If area.AxisX.LabelStyle.Enabled AndAlso points.Count > 0 Then
                Dim xFormat = If(String.IsNullOrEmpty(area.AxisX.LabelStyle.Format), "HH:mm:ss", area.AxisX.LabelStyle.Format)
                ' X labels are always read as OLE Automation dates, whatever the series'
                ' XValueType, so the real Chart's numeric labelling of non-date X values is not
                ' reproduced.
                TextRenderer.DrawText(g, DateTime.FromOADate(minX).ToString(xFormat), font, New Point(plot.Left, plot.Bottom + 2), ForeColor)
                Dim last = DateTime.FromOADate(maxX).ToString(xFormat)
                TextRenderer.DrawText(g, last, font, New Point(plot.Right - TextRenderer.MeasureText(last, font).Width, plot.Bottom + 2), ForeColor)
            End If
        End Sub

        Private Shared Function Limit(fixedValue As Double, values As IEnumerable(Of Double), lowest As Boolean) As Double
            If Not Double.IsNaN(fixedValue) Then Return fixedValue
            If Not values.Any() Then Return If(lowest, 0, 1)
            Return If(lowest, values.Min(), values.Max())
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

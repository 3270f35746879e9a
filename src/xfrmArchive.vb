Imports System.IO
Imports System.Data.OleDb
Imports System.IO.Directory
Imports System.IO.Path
Imports IXNEBEX.DB
Imports IXNEBEX.Configuration
Imports IXNEBEX.Charts
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Public Class xfrmArchive

    ''' <summary>
    ''' Handler zamknięcia formy
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub xfrmArchive_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Przerywamy pobieranie progów
        DB.DatabaseWriter.przerwijSetCurrentLimits = True
    End Sub

    ''' <summary>
    ''' Handler ładowania formy
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub xfrmArchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Wypełniamy listę dostępnych baz danych
        Call FillFiles()

        ' Ustawiamy strefy na wykresie aby pokazywały dopuszczalne zakresy
        Call SetChartsLimits()

        ' Tłumaczymy
        Call Globals.Lang.Translate(Me)

        ' Called by hand after translation so the starting checkbox state and the water setting
        ' hide or order the columns before any data is loaded.
        chkStateVisible_CheckedChanged(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Wypełniamy listę dostępnych baz danych
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillFiles()
        Dim files() As String

        cmbFiles.SuspendLayout()
        cmbFiles.Properties.Items.Clear()
        files = Directory.GetFiles(DatabaseWriter.DatabaseDirectory, "*.mdb")

        For I As Integer = 0 To files.Length - 1
            ' Only names without extension are listed, and ".mdb" is added back when the file is
            ' opened.
            files(I) = GetFileNameWithoutExtension(files(I))
        Next
        cmbFiles.Properties.Items.AddRange(files)
        cmbFiles.ResumeLayout(False)

        If files.Length > 0 Then
            ' Selects the last file in the order GetFiles returns. With no files the show button
            ' stays disabled.
            cmbFiles.SelectedIndex = files.Length - 1
            cmdShowMeasure.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' handler kliknięcia pokazywania pomiarów
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdShowMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowMeasure.Click
        Dim DBFile As String
        Dim Connection As OleDbConnection
        Dim dt As Date
        Dim Limit As Config.LimitsConfig

        ' Pobieramy wszystkie pomiary i wypełniamy dataset
        DBFile = DatabaseWriter.DatabaseDirectory & "\" & cmbFiles.Text & ".mdb"

        ' The Jet 4.0 provider can be used only from a 32-bit process.
        Connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBFile)
        MeasurementsTA.Connection = Connection
        ' ClearBeforeFill is on, so each click replaces the rows of the last file instead of
        ' adding to them.
        MeasurementsTA.Fill(Me.MainDS.Measurements)

        ' jeżeli brak pomiarów
        If (Me.MainDS.Measurements.Rows.Count < 1) Then
            cmdReport.Enabled = False
        Else
            ' inaczej włączamy przycisk wydruku i ustawiamy progresbar
            cmdReport.Enabled = True
            pb.Properties.Minimum = 0
            ' The maximum equals the row count, so the row index from each event is the bar
            ' position; with 400 rows, index 200 shows half.
            pb.Properties.Maximum = Me.MainDS.Measurements.Rows.Count
            pb.Position = 0
            pb.Show()

            ' Przypisujemy event zmiany progów i uruchamiamy ustawianie poszczególnych progów
            AddHandler DatabaseWriter.CurrentLimitDel, AddressOf ShowCurrentLimit
            ' Lets the progress bar paint before the limits pass starts on this thread.
            Application.DoEvents()
            ' The stop flag is shared and closing any archive form sets it, so it must be cleared
            ' before each run or the limits pass would stop at once.
            DatabaseWriter.przerwijSetCurrentLimits = False
            DatabaseWriter.SetCurrentLimits(Me.MainDS.Measurements)
            RemoveHandler DatabaseWriter.CurrentLimitDel, AddressOf ShowCurrentLimit

            ' Jeżeli dialog zamknięty - przerywamy
            If Me.IsDisposed Then Exit Sub

            ' ukrywamy progress bar
            pb.Visible = False

            ' Binujemy dane tabeli do wykresu
            Chart1.DataBind()

            ' Ustawiamy limity wykresu
            dt = Date.Now
            Limit = Globals.Config.LimitsManager
            ' Series names must match the names set in the designer.
            MyChart.SetAreaScale(Chart1, Chart1.Series("Humidity"), dt, Limit.Humidity, 0)
            MyChart.SetAreaScale(Chart1, Chart1.Series("Pressure"), dt, Limit.Pressure, 0)
            MyChart.SetAreaScale(Chart1, Chart1.Series("Air"), dt, Limit.AirThemperature, 0)
            MyChart.SetAreaScale(Chart1, Chart1.Series("Water"), dt, Limit.WaterThemperature, 0)

            ' dopasowujemy szerokość kolumn
            GridViewMeasure.BestFitColumns()
        End If
    End Sub


    ''' <summary>
    ''' Odświeżamy progress bar po ustawieniu każdego progu
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <remarks></remarks>
    Private Sub ShowCurrentLimit(ByVal Index As Integer)
        ' Refresh repaints at once, so the bar moves even while messages are not being handled.
        pb.Position = Index
        pb.Refresh()
    End Sub

    ''' <summary>
    ''' Handler zmiany stanu pokazania w gridzie kolumn ze statusami
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkStateVisible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStateVisible.CheckedChanged
        Dim value As Boolean = chkStateVisible.Checked

        ' A column that was hidden and shown again goes to the end, so the fixed positions are set
        ' again here every time.
        GridViewMeasure.Columns("ID").VisibleIndex = 0
        GridViewMeasure.Columns("MeasureTime").VisibleIndex = 1
        GridViewMeasure.Columns("Pressure").VisibleIndex = 2

        If value Then
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridViewMeasure.Columns
                col.Visible = True
            Next

            GridViewMeasure.Columns("PressureStatus").VisibleIndex = 3
            GridViewMeasure.Columns("Humidity").VisibleIndex = 4
            GridViewMeasure.Columns("HumidityStatus").VisibleIndex = 5
            GridViewMeasure.Columns("AirTemperature").VisibleIndex = 6
            GridViewMeasure.Columns("AirTempStaus").VisibleIndex = 7
            GridViewMeasure.Columns("WaterTemperature").VisibleIndex = 8
            GridViewMeasure.Columns("WaterTempStatus").VisibleIndex = 9
        Else
            GridViewMeasure.Columns("PressureStatus").Visible = False
            GridViewMeasure.Columns("HumidityStatus").Visible = False
            GridViewMeasure.Columns("AirTempStaus").Visible = False
            GridViewMeasure.Columns("WaterTempStatus").Visible = False
        End If

        ' Sprawdzamy czy temperatura wody ma być widoczna
        GridViewMeasure.Columns("WaterTemperature").Visible = Globals.Config.PokazTempWody
        ' The water status column is shown only when both the states and the water temperature are.
        GridViewMeasure.Columns("WaterTempStatus").Visible = Globals.Config.PokazTempWody And value

        GridViewMeasure.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Ustawiamy strefy na wykresie
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetChartsLimits()
        Dim Limit As Config.LimitsConfig

        ' Limits are read only when the form loads, so later changes to them do not move these
        ' lines.
        Limit = Globals.Config.LimitsManager

        ' Red marks each lower limit and orange each upper one. Area names must match the chart
        ' areas set in the designer.
        MyChart.SetStripLineY(Chart1.ChartAreas("Air"), Limit.AirThemperature.Lower, Color.Red, -50)
        MyChart.SetStripLineY(Chart1.ChartAreas("Air"), Limit.AirThemperature.Upper, Color.Orange, 100)

        MyChart.SetStripLineY(Chart1.ChartAreas("Water"), Limit.WaterThemperature.Lower, Color.Red, -50)
        MyChart.SetStripLineY(Chart1.ChartAreas("Water"), Limit.WaterThemperature.Upper, Color.Orange, 100)

        MyChart.SetStripLineY(Chart1.ChartAreas("Pressure"), Limit.Pressure.Lower, Color.Red, 0)
        MyChart.SetStripLineY(Chart1.ChartAreas("Pressure"), Limit.Pressure.Upper, Color.Orange, 1200)

        MyChart.SetStripLineY(Chart1.ChartAreas("Humidity"), Limit.Humidity.Lower, Color.Red, 0)
        MyChart.SetStripLineY(Chart1.ChartAreas("Humidity"), Limit.Humidity.Upper, Color.Orange, 100)
    End Sub

    ''' <summary>
    ''' Podgląd wydruku
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        Dim xtr As XtraReport1
        Dim ms As MemoryStream

        ' Runs only in debug builds.
        Debug.Print(DevExpress.XtraReports.Localization.ReportLocalizer.Active.Language)

        xtr = New XtraReport1
        xtr.DataSource = Me.MainDS
        xtr.DataMember = "Measurements"

        ' Zapisujemy do buffora obraz wykresu
        ms = New MemoryStream
        ' GDI+ needs the source stream open for as long as the image lives, so ms is kept open
        ' while the report uses the picture.
        Chart1.SaveImage(ms, System.Drawing.Imaging.ImageFormat.Png)
        xtr.XrPictureBox1.Image = Image.FromStream(ms)

        ' Translated before CreateDocument so the built pages carry the translated text.
        Globals.Lang.Translate(xtr)
        xtr.CreateDocument()
        xtr.ShowPreview()
    End Sub
End Class

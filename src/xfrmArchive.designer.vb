<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xfrmArchive
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xfrmArchive))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.MeasurementsBS = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainDS = New IXNEBEX.MainDS()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pb = New DevExpress.XtraEditors.ProgressBarControl()
        Me.cmdReport = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdShowMeasure = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFiles = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkStateVisible = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.PersistentRepository1 = New DevExpress.XtraEditors.Repository.PersistentRepository(Me.components)
        Me.RepositoryImageComboState = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridViewMeasure = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMeasureTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPressure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPressureStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHumidity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHumidityStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAirTemperature = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAirTempStaus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWaterTemperature = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWaterTempStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.MeasurementsTA = New IXNEBEX.MainDSTableAdapters.MeasurementsTableAdapter()
        CType(Me.MeasurementsBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.pb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFiles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStateVisible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryImageComboState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MeasurementsBS
        '
        Me.MeasurementsBS.DataMember = "Measurements"
        Me.MeasurementsBS.DataSource = Me.MainDS
        '
        'MainDS
        '
        Me.MainDS.DataSetName = "MainDS"
        Me.MainDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.Controls.Add(Me.pb)
        Me.GroupControl1.Controls.Add(Me.cmdReport)
        Me.GroupControl1.Controls.Add(Me.cmdShowMeasure)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.cmbFiles)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.SkinName = "Black"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(869, 85)
        Me.GroupControl1.TabIndex = 0
        '
        'pb
        '
        Me.pb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb.Location = New System.Drawing.Point(254, 20)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(603, 24)
        Me.pb.TabIndex = 5
        Me.pb.Visible = False
        '
        'cmdReport
        '
        Me.cmdReport.Enabled = False
        Me.cmdReport.Location = New System.Drawing.Point(254, 50)
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(213, 28)
        Me.cmdReport.TabIndex = 4
        Me.cmdReport.Text = "Podgląd wydruku"
        '
        'cmdShowMeasure
        '
        Me.cmdShowMeasure.Enabled = False
        Me.cmdShowMeasure.Location = New System.Drawing.Point(12, 50)
        Me.cmdShowMeasure.Name = "cmdShowMeasure"
        Me.cmdShowMeasure.Size = New System.Drawing.Size(236, 28)
        Me.cmdShowMeasure.TabIndex = 2
        Me.cmdShowMeasure.Text = "Pokaż pomiary"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Wybierz bazę danych"
        '
        'cmbFiles
        '
        Me.cmbFiles.Location = New System.Drawing.Point(12, 24)
        Me.cmbFiles.Name = "cmbFiles"
        Me.cmbFiles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFiles.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFiles.Size = New System.Drawing.Size(236, 20)
        Me.cmbFiles.TabIndex = 0
        '
        'chkStateVisible
        '
        Me.chkStateVisible.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkStateVisible.EditValue = True
        Me.chkStateVisible.Location = New System.Drawing.Point(12, 3)
        Me.chkStateVisible.Name = "chkStateVisible"
        Me.chkStateVisible.Properties.Caption = "Show state"
        Me.chkStateVisible.Size = New System.Drawing.Size(167, 19)
        Me.chkStateVisible.TabIndex = 3
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 85)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Black"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(869, 638)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(864, 571)
        Me.XtraTabPage1.Text = "Tabela"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Measurements"
        Me.GridControl1.DataSource = Me.MainDS
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.ExternalRepository = Me.PersistentRepository1
        GridLevelNode1.RelationName = "Level1"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(0, 23)
        Me.GridControl1.LookAndFeel.SkinName = "Black"
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.MainView = Me.GridViewMeasure
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ShowOnlyPredefinedDetails = True
        Me.GridControl1.Size = New System.Drawing.Size(864, 548)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMeasure})
        '
        'PersistentRepository1
        '
        Me.PersistentRepository1.Items.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryImageComboState})
        '
        'RepositoryImageComboState
        '
        Me.RepositoryImageComboState.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryImageComboState.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", -1, 2)})
        Me.RepositoryImageComboState.Name = "RepositoryImageComboState"
        Me.RepositoryImageComboState.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'GridViewMeasure
        '
        Me.GridViewMeasure.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colMeasureTime, Me.colPressure, Me.colPressureStatus, Me.colHumidity, Me.colHumidityStatus, Me.colAirTemperature, Me.colAirTempStaus, Me.colWaterTemperature, Me.colWaterTempStatus})
        Me.GridViewMeasure.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewMeasure.GridControl = Me.GridControl1
        Me.GridViewMeasure.GroupPanelText = "Przeciągnij tu kolumnę aby zgrupować"
        Me.GridViewMeasure.Name = "GridViewMeasure"
        Me.GridViewMeasure.OptionsBehavior.Editable = False
        Me.GridViewMeasure.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewMeasure.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewMeasure.OptionsView.ShowFooter = True
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ID", "Count {0}")})
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 33
        '
        'colMeasureTime
        '
        Me.colMeasureTime.Caption = "Time"
        Me.colMeasureTime.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.colMeasureTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMeasureTime.FieldName = "MeasureTime"
        Me.colMeasureTime.Name = "colMeasureTime"
        Me.colMeasureTime.Visible = True
        Me.colMeasureTime.VisibleIndex = 1
        Me.colMeasureTime.Width = 85
        '
        'colPressure
        '
        Me.colPressure.Caption = "Pressure [hPa]"
        Me.colPressure.FieldName = "Pressure"
        Me.colPressure.Name = "colPressure"
        Me.colPressure.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "Pressure", "Avg={0:0.0}")})
        Me.colPressure.Visible = True
        Me.colPressure.VisibleIndex = 2
        Me.colPressure.Width = 64
        '
        'colPressureStatus
        '
        Me.colPressureStatus.Caption = "Pres. status"
        Me.colPressureStatus.ColumnEdit = Me.RepositoryImageComboState
        Me.colPressureStatus.FieldName = "PressureStatus"
        Me.colPressureStatus.Name = "colPressureStatus"
        Me.colPressureStatus.Visible = True
        Me.colPressureStatus.VisibleIndex = 3
        Me.colPressureStatus.Width = 95
        '
        'colHumidity
        '
        Me.colHumidity.Caption = "Humidity [%]"
        Me.colHumidity.FieldName = "Humidity"
        Me.colHumidity.Name = "colHumidity"
        Me.colHumidity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "Humidity", "Avg={0:0.0}")})
        Me.colHumidity.Visible = True
        Me.colHumidity.VisibleIndex = 4
        Me.colHumidity.Width = 63
        '
        'colHumidityStatus
        '
        Me.colHumidityStatus.Caption = "Hum. status"
        Me.colHumidityStatus.ColumnEdit = Me.RepositoryImageComboState
        Me.colHumidityStatus.FieldName = "HumidityStatus"
        Me.colHumidityStatus.Name = "colHumidityStatus"
        Me.colHumidityStatus.Visible = True
        Me.colHumidityStatus.VisibleIndex = 5
        Me.colHumidityStatus.Width = 94
        '
        'colAirTemperature
        '
        Me.colAirTemperature.Caption = "Air T. [°C]"
        Me.colAirTemperature.FieldName = "AirTemperature"
        Me.colAirTemperature.Name = "colAirTemperature"
        Me.colAirTemperature.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "AirTemperature", "Avg={0:0.0}")})
        Me.colAirTemperature.Visible = True
        Me.colAirTemperature.VisibleIndex = 6
        Me.colAirTemperature.Width = 97
        '
        'colAirTempStaus
        '
        Me.colAirTempStaus.Caption = "Air staus"
        Me.colAirTempStaus.ColumnEdit = Me.RepositoryImageComboState
        Me.colAirTempStaus.FieldName = "AirTempStaus"
        Me.colAirTempStaus.Name = "colAirTempStaus"
        Me.colAirTempStaus.Visible = True
        Me.colAirTempStaus.VisibleIndex = 7
        Me.colAirTempStaus.Width = 88
        '
        'colWaterTemperature
        '
        Me.colWaterTemperature.Caption = "Water T. [°C]"
        Me.colWaterTemperature.FieldName = "WaterTemperature"
        Me.colWaterTemperature.Name = "colWaterTemperature"
        Me.colWaterTemperature.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "WaterTemperature", "Avg={0:0.0}")})
        Me.colWaterTemperature.Visible = True
        Me.colWaterTemperature.VisibleIndex = 8
        Me.colWaterTemperature.Width = 114
        '
        'colWaterTempStatus
        '
        Me.colWaterTempStatus.Caption = "Water status"
        Me.colWaterTempStatus.ColumnEdit = Me.RepositoryImageComboState
        Me.colWaterTempStatus.FieldName = "WaterTempStatus"
        Me.colWaterTempStatus.Name = "colWaterTempStatus"
        Me.colWaterTempStatus.Visible = True
        Me.colWaterTempStatus.VisibleIndex = 9
        Me.colWaterTempStatus.Width = 109
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.chkStateVisible)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(864, 23)
        Me.PanelControl2.TabIndex = 4
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.Chart1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(864, 613)
        Me.XtraTabPage2.Text = "Wykres"
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chart1.BorderlineColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea1.AlignWithChartArea = "Water"
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea1.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.MajorGrid.Interval = 0R
        ChartArea1.AxisX.MajorGrid.IntervalOffset = 0R
        ChartArea1.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea1.AxisX.ScrollBar.Size = 10.0R
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea1.AxisY.LabelStyle.Format = "#0.0"
        ChartArea1.AxisY.LabelStyle.Interval = 0R
        ChartArea1.AxisY.LabelStyle.IntervalOffset = 0R
        ChartArea1.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.MajorGrid.Interval = 0R
        ChartArea1.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea1.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea1.AxisY.ScrollBar.Size = 10.0R
        ChartArea1.AxisY.Title = "Pressure [hPa]"
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea1.BackSecondaryColor = System.Drawing.Color.White
        ChartArea1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.Name = "Pressure"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 23.0!
        ChartArea1.Position.Width = 44.31329!
        ChartArea1.Position.Y = 2.0!
        ChartArea1.ShadowColor = System.Drawing.Color.Gray
        ChartArea1.ShadowOffset = 3
        ChartArea2.AlignWithChartArea = "Water"
        ChartArea2.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.IsStartedFromZero = False
        ChartArea2.AxisX.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.LabelStyle.Enabled = False
        ChartArea2.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea2.AxisX.LabelStyle.Format = "HH:mm:ss"
        ChartArea2.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.MajorGrid.Interval = 0R
        ChartArea2.AxisX.MajorGrid.IntervalOffset = 0R
        ChartArea2.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisX.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea2.AxisX.ScrollBar.Size = 10.0R
        ChartArea2.AxisX.TitleForeColor = System.Drawing.Color.Empty
        ChartArea2.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisY.IsLabelAutoFit = False
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea2.AxisY.LabelStyle.Format = "#0.0"
        ChartArea2.AxisY.LabelStyle.Interval = 0R
        ChartArea2.AxisY.LabelStyle.IntervalOffset = 0R
        ChartArea2.AxisY.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.MajorGrid.Interval = 0R
        ChartArea2.AxisY.MajorGrid.IntervalOffset = 0R
        ChartArea2.AxisY.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Auto
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.AxisY.ScrollBar.LineColor = System.Drawing.Color.Black
        ChartArea2.AxisY.ScrollBar.Size = 10.0R
        ChartArea2.AxisY.Title = "Humidity [%]"
        ChartArea2.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea2.BackColor = System.Drawing.Color.Gainsboro
        ChartArea2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea2.BackSecondaryColor = System.Drawing.Color.White
        ChartArea2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea2.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea2.Name = "Humidity"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 23.0!
        ChartArea2.Position.Width = 44.31329!
        ChartArea2.Position.Y = 24.0!
        ChartArea2.ShadowColor = System.Drawing.Color.Gray
        ChartArea2.ShadowOffset = 3
        ChartArea3.AlignWithChartArea = "Water"
        ChartArea3.AxisX.LabelStyle.Enabled = False
        ChartArea3.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisY.IsLabelAutoFit = False
        ChartArea3.AxisY.IsStartedFromZero = False
        ChartArea3.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea3.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea3.AxisY.LabelStyle.Format = "#0.00"
        ChartArea3.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.AxisY.Title = "Air T. [°C]"
        ChartArea3.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea3.BackColor = System.Drawing.Color.Gainsboro
        ChartArea3.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea3.BackSecondaryColor = System.Drawing.Color.White
        ChartArea3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea3.Name = "Air"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 23.0!
        ChartArea3.Position.Width = 70.0!
        ChartArea3.Position.X = 1.0!
        ChartArea3.Position.Y = 46.0!
        ChartArea3.ShadowColor = System.Drawing.Color.Gray
        ChartArea3.ShadowOffset = 3
        ChartArea4.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.IsStartedFromZero = False
        ChartArea4.AxisX.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea4.AxisX.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea4.AxisX.LabelStyle.Format = "MM-dd HH:mm:ss"
        ChartArea4.AxisX.LabelStyle.Interval = 0R
        ChartArea4.AxisX.LabelStyle.IntervalOffset = 0R
        ChartArea4.AxisX.LabelStyle.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea4.AxisX.LabelStyle.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea4.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea4.AxisX.MajorGrid.Interval = 0R
        ChartArea4.AxisX.MajorGrid.IntervalOffset = 0R
        ChartArea4.AxisX.MajorGrid.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea4.AxisX.MajorGrid.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea4.AxisX.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea4.AxisX.Title = "Time"
        ChartArea4.AxisX.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea4.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea4.AxisY.IsLabelAutoFit = False
        ChartArea4.AxisY.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
            Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea4.AxisY.LabelStyle.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        ChartArea4.AxisY.LabelStyle.Format = "#0.0000"
        ChartArea4.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea4.AxisY.Title = "Water T. [°C]"
        ChartArea4.AxisY.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        ChartArea4.BackColor = System.Drawing.Color.Gainsboro
        ChartArea4.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        ChartArea4.BackSecondaryColor = System.Drawing.Color.White
        ChartArea4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea4.InnerPlotPosition.Auto = False
        ChartArea4.InnerPlotPosition.Height = 65.43298!
        ChartArea4.InnerPlotPosition.Width = 85.0!
        ChartArea4.InnerPlotPosition.X = 10.66522!
        ChartArea4.InnerPlotPosition.Y = 5.24999!
        ChartArea4.Name = "Water"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 31.0!
        ChartArea4.Position.Width = 98.0!
        ChartArea4.Position.X = 1.0!
        ChartArea4.Position.Y = 68.0!
        ChartArea4.ShadowColor = System.Drawing.Color.Gray
        ChartArea4.ShadowOffset = 3
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Me.Chart1.ChartAreas.Add(ChartArea4)
        Me.Chart1.DataSource = Me.MainDS
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "Humidity"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series1.Color = System.Drawing.Color.RoyalBlue
        Series1.Name = "Humidity"
        Series1.XValueMember = "MeasureTime"
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series1.YValueMembers = "Humidity"
        Series2.BorderWidth = 2
        Series2.ChartArea = "Pressure"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series2.Color = System.Drawing.Color.RoyalBlue
        Series2.Name = "Pressure"
        Series2.XValueMember = "MeasureTime"
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series2.YValueMembers = "Pressure"
        Series3.BorderWidth = 2
        Series3.ChartArea = "Air"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series3.Color = System.Drawing.Color.RoyalBlue
        Series3.Name = "Air"
        Series3.XValueMember = "MeasureTime"
        Series3.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series3.YValueMembers = "AirTemperature"
        Series4.BorderWidth = 2
        Series4.ChartArea = "Water"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series4.Color = System.Drawing.Color.RoyalBlue
        Series4.EmptyPointStyle.Color = System.Drawing.Color.Fuchsia
        Series4.EmptyPointStyle.MarkerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Series4.Name = "Water"
        Series4.XValueMember = "MeasureTime"
        Series4.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.DateTime
        Series4.YValueMembers = "WaterTemperature"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(864, 613)
        Me.Chart1.TabIndex = 16
        '
        'MeasurementsTA
        '
        Me.MeasurementsTA.ClearBeforeFill = True
        '
        'xfrmArchive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 723)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Dark Side"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "xfrmArchive"
        Me.Text = "Archiwum pomiarów"
        CType(Me.MeasurementsBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.pb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFiles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStateVisible.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryImageComboState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cmbFiles As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdShowMeasure As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainDS As MainDS
    Friend WithEvents MeasurementsBS As System.Windows.Forms.BindingSource
    Friend WithEvents MeasurementsTA As IXNEBEX.MainDSTableAdapters.MeasurementsTableAdapter
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMeasure As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMeasureTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPressure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHumidity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAirTemperature As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWaterTemperature As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPressureStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHumidityStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAirTempStaus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWaterTempStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PersistentRepository1 As DevExpress.XtraEditors.Repository.PersistentRepository
    Friend WithEvents RepositoryImageComboState As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents chkStateVisible As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cmdReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pb As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class

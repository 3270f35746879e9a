Partial Class xfrmConfigThermoHigroBarometer
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDeviceName = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbManufacturer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDeviceSerial = New DevExpress.XtraEditors.TextEdit()
        Me.chkEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkEnabledWaterThemperature = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnabledAirThemperature = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnabledHumidity = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnabledPressure = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbHotKey = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtT2Name = New DevExpress.XtraEditors.TextEdit()
        Me.chkPokazTemperWody = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDirectModule = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbSerialSpeed = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSerialPort = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layT2Name = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtabKalibracja = New DevExpress.XtraTab.XtraTabPage()
        Me.btnInicjalizacja = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIXNEBEXKalibracjaUstaw = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIXNEBEXKalibracjaReset = New DevExpress.XtraEditors.SimpleButton()
        Me.tlstCalibrPrms = New DevExpress.XtraTreeList.TreeList()
        Me.lstColID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lstColName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lstColCustomName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.lstColValue = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.cmdIXNEBEXKalibracjaOdczytaj = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.ExArchivePassword = New DevExpress.XtraEditors.TextEdit()
        Me.ExArchiveUser = New DevExpress.XtraEditors.TextEdit()
        Me.ExArchiveDatabase = New DevExpress.XtraEditors.TextEdit()
        Me.ExArchiveHost = New DevExpress.XtraEditors.TextEdit()
        Me.bedTWaterLow = New DevExpress.XtraEditors.ButtonEdit()
        Me.ExArchiveEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.bedTWaterHigh = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedTAirLow = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedTAirHigh = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedPressureLow = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedPressureHigh = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedHumidityHigh = New DevExpress.XtraEditors.ButtonEdit()
        Me.bedHumidityLow = New DevExpress.XtraEditors.ButtonEdit()
        Me.cmbSegregation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTimeInterval = New DevExpress.XtraEditors.TextEdit()
        Me.chkWriteEnabled = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutorun = New System.Windows.Forms.CheckBox()
        Me.cmdAnuluj = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbManufacturer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.chkEnabledWaterThemperature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnabledAirThemperature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnabledHumidity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnabledPressure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHotKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtT2Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPokazTemperWody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDirectModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSerialSpeed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSerialPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layT2Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtabKalibracja.SuspendLayout()
        CType(Me.tlstCalibrPrms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.ExArchivePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExArchiveUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExArchiveDatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExArchiveHost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedTWaterLow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExArchiveEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedTWaterHigh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedTAirLow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedTAirHigh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedPressureLow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedPressureHigh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedHumidityHigh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bedHumidityLow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSegregation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWriteEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GroupControl1.Appearance.Options.UseForeColor = True
        Me.GroupControl1.AppearanceCaption.BackColor = System.Drawing.Color.White
        Me.GroupControl1.AppearanceCaption.BackColor2 = System.Drawing.Color.Black
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupControl1.AppearanceCaption.ForeColor = System.Drawing.Color.White
        Me.GroupControl1.AppearanceCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GroupControl1.AppearanceCaption.Options.UseBackColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Bottom
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Padding = New System.Windows.Forms.Padding(6)
        Me.GroupControl1.Size = New System.Drawing.Size(584, 36)
        Me.GroupControl1.TabIndex = 12
        Me.GroupControl1.Text = "Konfiguracja parametrów Termo-Higro-Barometru"
        '
        'txtDeviceName
        '
        Me.txtDeviceName.Location = New System.Drawing.Point(106, 59)
        Me.txtDeviceName.Name = "txtDeviceName"
        Me.txtDeviceName.Size = New System.Drawing.Size(449, 20)
        Me.txtDeviceName.StyleController = Me.LayoutControl1
        Me.txtDeviceName.TabIndex = 5
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmbManufacturer)
        Me.LayoutControl1.Controls.Add(Me.txtDeviceSerial)
        Me.LayoutControl1.Controls.Add(Me.chkEnabled)
        Me.LayoutControl1.Controls.Add(Me.txtDeviceName)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl1.Location = New System.Drawing.Point(6, 6)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(567, 161)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "-"
        '
        'cmbManufacturer
        '
        Me.cmbManufacturer.Location = New System.Drawing.Point(106, 35)
        Me.cmbManufacturer.Name = "cmbManufacturer"
        Me.cmbManufacturer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbManufacturer.Properties.Sorted = True
        Me.cmbManufacturer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbManufacturer.Size = New System.Drawing.Size(449, 20)
        Me.cmbManufacturer.StyleController = Me.LayoutControl1
        Me.cmbManufacturer.TabIndex = 8
        '
        'txtDeviceSerial
        '
        Me.txtDeviceSerial.Location = New System.Drawing.Point(106, 83)
        Me.txtDeviceSerial.Name = "txtDeviceSerial"
        Me.txtDeviceSerial.Size = New System.Drawing.Size(449, 20)
        Me.txtDeviceSerial.StyleController = Me.LayoutControl1
        Me.txtDeviceSerial.TabIndex = 7
        '
        'chkEnabled
        '
        Me.chkEnabled.Location = New System.Drawing.Point(106, 12)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Properties.Caption = "Włącz obsługę urządzenia"
        Me.chkEnabled.Size = New System.Drawing.Size(449, 19)
        Me.chkEnabled.StyleController = Me.LayoutControl1
        Me.chkEnabled.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(567, 161)
        Me.LayoutControlGroup1.Text = "-"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtDeviceName
        Me.LayoutControlItem1.CustomizationFormText = "Czułość"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem1.Text = "Nazwa urządzenia:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkEnabled
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem2.Text = "-"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtDeviceSerial
        Me.LayoutControlItem4.CustomizationFormText = "Nr seryjny:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(547, 70)
        Me.LayoutControlItem4.Text = "Nr seryjny:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbManufacturer
        Me.LayoutControlItem3.CustomizationFormText = "Producent:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem3.Text = "Producent:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(91, 13)
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(3, 39)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.XtraTabPage1
        Me.TabControl.Size = New System.Drawing.Size(584, 444)
        Me.TabControl.TabIndex = 13
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.xtabKalibracja, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LayoutControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Padding = New System.Windows.Forms.Padding(6)
        Me.XtraTabPage1.PageVisible = False
        Me.XtraTabPage1.Size = New System.Drawing.Size(579, 419)
        Me.XtraTabPage1.Text = "Dane urządzenia"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.LayoutControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Padding = New System.Windows.Forms.Padding(6)
        Me.XtraTabPage2.PageVisible = False
        Me.XtraTabPage2.Size = New System.Drawing.Size(579, 419)
        Me.XtraTabPage2.Text = "Sensory"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.chkEnabledWaterThemperature)
        Me.LayoutControl2.Controls.Add(Me.chkEnabledAirThemperature)
        Me.LayoutControl2.Controls.Add(Me.chkEnabledHumidity)
        Me.LayoutControl2.Controls.Add(Me.chkEnabledPressure)
        Me.LayoutControl2.Controls.Add(Me.cmbHotKey)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl2.Location = New System.Drawing.Point(6, 6)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(567, 219)
        Me.LayoutControl2.TabIndex = 15
        Me.LayoutControl2.Text = "-"
        '
        'chkEnabledWaterThemperature
        '
        Me.chkEnabledWaterThemperature.Location = New System.Drawing.Point(12, 81)
        Me.chkEnabledWaterThemperature.Name = "chkEnabledWaterThemperature"
        Me.chkEnabledWaterThemperature.Properties.Caption = "Temperatura wody"
        Me.chkEnabledWaterThemperature.Size = New System.Drawing.Size(543, 19)
        Me.chkEnabledWaterThemperature.StyleController = Me.LayoutControl2
        Me.chkEnabledWaterThemperature.TabIndex = 20
        '
        'chkEnabledAirThemperature
        '
        Me.chkEnabledAirThemperature.Location = New System.Drawing.Point(12, 58)
        Me.chkEnabledAirThemperature.Name = "chkEnabledAirThemperature"
        Me.chkEnabledAirThemperature.Properties.Caption = "Temperatura powietrza"
        Me.chkEnabledAirThemperature.Size = New System.Drawing.Size(543, 19)
        Me.chkEnabledAirThemperature.StyleController = Me.LayoutControl2
        Me.chkEnabledAirThemperature.TabIndex = 19
        '
        'chkEnabledHumidity
        '
        Me.chkEnabledHumidity.Location = New System.Drawing.Point(12, 35)
        Me.chkEnabledHumidity.Name = "chkEnabledHumidity"
        Me.chkEnabledHumidity.Properties.Caption = "Wilgotność"
        Me.chkEnabledHumidity.Size = New System.Drawing.Size(543, 19)
        Me.chkEnabledHumidity.StyleController = Me.LayoutControl2
        Me.chkEnabledHumidity.TabIndex = 18
        '
        'chkEnabledPressure
        '
        Me.chkEnabledPressure.Location = New System.Drawing.Point(12, 12)
        Me.chkEnabledPressure.Name = "chkEnabledPressure"
        Me.chkEnabledPressure.Properties.Caption = "Ciśnienie"
        Me.chkEnabledPressure.Size = New System.Drawing.Size(543, 19)
        Me.chkEnabledPressure.StyleController = Me.LayoutControl2
        Me.chkEnabledPressure.TabIndex = 17
        '
        'cmbHotKey
        '
        Me.cmbHotKey.Location = New System.Drawing.Point(198, 104)
        Me.cmbHotKey.Name = "cmbHotKey"
        Me.cmbHotKey.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHotKey.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbHotKey.Size = New System.Drawing.Size(357, 20)
        Me.cmbHotKey.StyleController = Me.LayoutControl2
        Me.cmbHotKey.TabIndex = 16
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(567, 219)
        Me.LayoutControlGroup2.Text = "Root"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkEnabledPressure
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem10.Text = "-"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkEnabledHumidity
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem11.Text = "-"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkEnabledAirThemperature
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem12.Text = "-"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkEnabledWaterThemperature
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem13.Text = "-"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbHotKey
        Me.LayoutControlItem9.CustomizationFormText = "Gorący klawisz"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(547, 107)
        Me.LayoutControlItem9.Text = "Gorący klawisz (odświeżanie wskazań)"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(183, 13)
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.LayoutControl3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Padding = New System.Windows.Forms.Padding(6)
        Me.XtraTabPage3.Size = New System.Drawing.Size(579, 419)
        Me.XtraTabPage3.Text = "Połączenie"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtT2Name)
        Me.LayoutControl3.Controls.Add(Me.chkPokazTemperWody)
        Me.LayoutControl3.Controls.Add(Me.chkDirectModule)
        Me.LayoutControl3.Controls.Add(Me.cmbSerialSpeed)
        Me.LayoutControl3.Controls.Add(Me.cmbSerialPort)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl3.Location = New System.Drawing.Point(6, 6)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2553, 9, 250, 350)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(567, 195)
        Me.LayoutControl3.TabIndex = 16
        Me.LayoutControl3.Text = "-"
        '
        'txtT2Name
        '
        Me.txtT2Name.Location = New System.Drawing.Point(169, 83)
        Me.txtT2Name.Name = "txtT2Name"
        Me.txtT2Name.Size = New System.Drawing.Size(386, 20)
        Me.txtT2Name.StyleController = Me.LayoutControl3
        Me.txtT2Name.TabIndex = 8
        '
        'chkPokazTemperWody
        '
        Me.chkPokazTemperWody.Location = New System.Drawing.Point(12, 60)
        Me.chkPokazTemperWody.Name = "chkPokazTemperWody"
        Me.chkPokazTemperWody.Properties.Caption = "Temperatura dodatkowa"
        Me.chkPokazTemperWody.Size = New System.Drawing.Size(543, 19)
        Me.chkPokazTemperWody.StyleController = Me.LayoutControl3
        Me.chkPokazTemperWody.TabIndex = 7
        '
        'chkDirectModule
        '
        Me.chkDirectModule.Enabled = False
        Me.chkDirectModule.Location = New System.Drawing.Point(12, 107)
        Me.chkDirectModule.Name = "chkDirectModule"
        Me.chkDirectModule.Properties.Caption = "Moduł bazowy"
        Me.chkDirectModule.Size = New System.Drawing.Size(543, 19)
        Me.chkDirectModule.StyleController = Me.LayoutControl3
        Me.chkDirectModule.TabIndex = 6
        '
        'cmbSerialSpeed
        '
        Me.cmbSerialSpeed.Location = New System.Drawing.Point(169, 36)
        Me.cmbSerialSpeed.Name = "cmbSerialSpeed"
        Me.cmbSerialSpeed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSerialSpeed.Properties.ReadOnly = True
        Me.cmbSerialSpeed.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSerialSpeed.Size = New System.Drawing.Size(386, 20)
        Me.cmbSerialSpeed.StyleController = Me.LayoutControl3
        Me.cmbSerialSpeed.TabIndex = 5
        '
        'cmbSerialPort
        '
        Me.cmbSerialPort.Location = New System.Drawing.Point(169, 12)
        Me.cmbSerialPort.Name = "cmbSerialPort"
        Me.cmbSerialPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSerialPort.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSerialPort.Size = New System.Drawing.Size(386, 20)
        Me.cmbSerialPort.StyleController = Me.LayoutControl3
        Me.cmbSerialPort.TabIndex = 4
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem25, Me.LayoutControlItem29, Me.layT2Name})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(567, 195)
        Me.LayoutControlGroup3.Text = "Root"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmbSerialPort
        Me.LayoutControlItem6.CustomizationFormText = "Port COM"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem6.Text = "Port COM"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(154, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbSerialSpeed
        Me.LayoutControlItem7.CustomizationFormText = "Prędkość"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem7.Text = "Prędkość"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(154, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.chkDirectModule
        Me.LayoutControlItem25.CustomizationFormText = "-"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(547, 80)
        Me.LayoutControlItem25.Text = "-"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.chkPokazTemperWody
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'layT2Name
        '
        Me.layT2Name.Control = Me.txtT2Name
        Me.layT2Name.CustomizationFormText = "Nazwa temperatury dodatkowej"
        Me.layT2Name.Location = New System.Drawing.Point(0, 71)
        Me.layT2Name.Name = "layT2Name"
        Me.layT2Name.Size = New System.Drawing.Size(547, 24)
        Me.layT2Name.Text = "Nazwa temperatury dodatkowej"
        Me.layT2Name.TextSize = New System.Drawing.Size(154, 13)
        '
        'xtabKalibracja
        '
        Me.xtabKalibracja.Controls.Add(Me.btnInicjalizacja)
        Me.xtabKalibracja.Controls.Add(Me.cmdIXNEBEXKalibracjaUstaw)
        Me.xtabKalibracja.Controls.Add(Me.cmdIXNEBEXKalibracjaReset)
        Me.xtabKalibracja.Controls.Add(Me.tlstCalibrPrms)
        Me.xtabKalibracja.Controls.Add(Me.cmdIXNEBEXKalibracjaOdczytaj)
        Me.xtabKalibracja.Name = "xtabKalibracja"
        Me.xtabKalibracja.Padding = New System.Windows.Forms.Padding(6)
        Me.xtabKalibracja.Size = New System.Drawing.Size(579, 419)
        Me.xtabKalibracja.Text = "Kalibracja"
        '
        'btnInicjalizacja
        '
        Me.btnInicjalizacja.Location = New System.Drawing.Point(9, 165)
        Me.btnInicjalizacja.Name = "btnInicjalizacja"
        Me.btnInicjalizacja.Size = New System.Drawing.Size(129, 31)
        Me.btnInicjalizacja.TabIndex = 4
        Me.btnInicjalizacja.Text = "Inicjalizacja"
        '
        'cmdIXNEBEXKalibracjaUstaw
        '
        Me.cmdIXNEBEXKalibracjaUstaw.Enabled = False
        Me.cmdIXNEBEXKalibracjaUstaw.Location = New System.Drawing.Point(279, 165)
        Me.cmdIXNEBEXKalibracjaUstaw.Name = "cmdIXNEBEXKalibracjaUstaw"
        Me.cmdIXNEBEXKalibracjaUstaw.Size = New System.Drawing.Size(129, 31)
        Me.cmdIXNEBEXKalibracjaUstaw.TabIndex = 3
        Me.cmdIXNEBEXKalibracjaUstaw.Text = "Zapisz parametry"
        '
        'cmdIXNEBEXKalibracjaReset
        '
        Me.cmdIXNEBEXKalibracjaReset.Enabled = False
        Me.cmdIXNEBEXKalibracjaReset.Location = New System.Drawing.Point(414, 165)
        Me.cmdIXNEBEXKalibracjaReset.Name = "cmdIXNEBEXKalibracjaReset"
        Me.cmdIXNEBEXKalibracjaReset.Size = New System.Drawing.Size(129, 31)
        Me.cmdIXNEBEXKalibracjaReset.TabIndex = 2
        Me.cmdIXNEBEXKalibracjaReset.Text = "Resetuj parametry"
        Me.cmdIXNEBEXKalibracjaReset.Visible = False
        '
        'tlstCalibrPrms
        '
        Me.tlstCalibrPrms.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.Empty.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.EvenRow.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.EvenRow.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.FocusedCell.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.FocusedCell.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.FocusedRow.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.FocusedRow.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.tlstCalibrPrms.Appearance.FooterPanel.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.tlstCalibrPrms.Appearance.FooterPanel.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.GroupButton.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.GroupButton.Options.UseBorderColor = True
        Me.tlstCalibrPrms.Appearance.GroupButton.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.GroupFooter.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.tlstCalibrPrms.Appearance.GroupFooter.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.tlstCalibrPrms.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.tlstCalibrPrms.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.HorzLine.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.OddRow.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.OddRow.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.Preview.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.Preview.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.tlstCalibrPrms.Appearance.Row.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.Row.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.tlstCalibrPrms.Appearance.SelectedRow.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.SelectedRow.Options.UseForeColor = True
        Me.tlstCalibrPrms.Appearance.TreeLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.TreeLine.Options.UseBackColor = True
        Me.tlstCalibrPrms.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.tlstCalibrPrms.Appearance.VertLine.Options.UseBackColor = True
        Me.tlstCalibrPrms.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.lstColID, Me.lstColName, Me.lstColCustomName, Me.lstColValue})
        Me.tlstCalibrPrms.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlstCalibrPrms.Location = New System.Drawing.Point(6, 6)
        Me.tlstCalibrPrms.Name = "tlstCalibrPrms"
        Me.tlstCalibrPrms.BeginUnboundLoad()
        Me.tlstCalibrPrms.AppendNode(New Object() {Nothing, Nothing, Nothing, Nothing}, -1)
        Me.tlstCalibrPrms.AppendNode(New Object() {Nothing, Nothing, Nothing, Nothing}, 0)
        Me.tlstCalibrPrms.EndUnboundLoad()
        Me.tlstCalibrPrms.OptionsView.EnableAppearanceEvenRow = True
        Me.tlstCalibrPrms.OptionsView.EnableAppearanceOddRow = True
        Me.tlstCalibrPrms.OptionsView.ShowButtons = False
        Me.tlstCalibrPrms.OptionsView.ShowIndentAsRowStyle = True
        Me.tlstCalibrPrms.OptionsView.ShowRoot = False
        Me.tlstCalibrPrms.Size = New System.Drawing.Size(567, 153)
        Me.tlstCalibrPrms.TabIndex = 1
        '
        'lstColID
        '
        Me.lstColID.Caption = "ID"
        Me.lstColID.FieldName = "ID"
        Me.lstColID.MinWidth = 38
        Me.lstColID.Name = "lstColID"
        Me.lstColID.OptionsColumn.AllowEdit = False
        Me.lstColID.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[Integer]
        Me.lstColID.Visible = True
        Me.lstColID.VisibleIndex = 0
        Me.lstColID.Width = 38
        '
        'lstColName
        '
        Me.lstColName.Caption = "Nazwa"
        Me.lstColName.FieldName = "Name"
        Me.lstColName.Name = "lstColName"
        Me.lstColName.OptionsColumn.AllowEdit = False
        Me.lstColName.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[String]
        Me.lstColName.Visible = True
        Me.lstColName.VisibleIndex = 1
        Me.lstColName.Width = 136
        '
        'lstColCustomName
        '
        Me.lstColCustomName.Caption = "Opis"
        Me.lstColCustomName.FieldName = "CustomName"
        Me.lstColCustomName.Name = "lstColCustomName"
        Me.lstColCustomName.OptionsColumn.AllowEdit = False
        Me.lstColCustomName.Visible = True
        Me.lstColCustomName.VisibleIndex = 2
        Me.lstColCustomName.Width = 382
        '
        'lstColValue
        '
        Me.lstColValue.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lstColValue.AppearanceCell.Options.UseFont = True
        Me.lstColValue.Caption = "Wartość"
        Me.lstColValue.FieldName = "Value"
        Me.lstColValue.Name = "lstColValue"
        Me.lstColValue.UnboundType = DevExpress.XtraTreeList.Data.UnboundColumnType.[String]
        Me.lstColValue.Visible = True
        Me.lstColValue.VisibleIndex = 3
        Me.lstColValue.Width = 139
        '
        'cmdIXNEBEXKalibracjaOdczytaj
        '
        Me.cmdIXNEBEXKalibracjaOdczytaj.Enabled = False
        Me.cmdIXNEBEXKalibracjaOdczytaj.Location = New System.Drawing.Point(144, 165)
        Me.cmdIXNEBEXKalibracjaOdczytaj.Name = "cmdIXNEBEXKalibracjaOdczytaj"
        Me.cmdIXNEBEXKalibracjaOdczytaj.Size = New System.Drawing.Size(129, 31)
        Me.cmdIXNEBEXKalibracjaOdczytaj.TabIndex = 0
        Me.cmdIXNEBEXKalibracjaOdczytaj.Text = "Odczytaj parametry"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.LayoutControl4)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Padding = New System.Windows.Forms.Padding(6)
        Me.XtraTabPage4.Size = New System.Drawing.Size(579, 419)
        Me.XtraTabPage4.Text = "Archiwizacja"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.ExArchivePassword)
        Me.LayoutControl4.Controls.Add(Me.ExArchiveUser)
        Me.LayoutControl4.Controls.Add(Me.ExArchiveDatabase)
        Me.LayoutControl4.Controls.Add(Me.ExArchiveHost)
        Me.LayoutControl4.Controls.Add(Me.bedTWaterLow)
        Me.LayoutControl4.Controls.Add(Me.ExArchiveEnabled)
        Me.LayoutControl4.Controls.Add(Me.bedTWaterHigh)
        Me.LayoutControl4.Controls.Add(Me.bedTAirLow)
        Me.LayoutControl4.Controls.Add(Me.bedTAirHigh)
        Me.LayoutControl4.Controls.Add(Me.bedPressureLow)
        Me.LayoutControl4.Controls.Add(Me.bedPressureHigh)
        Me.LayoutControl4.Controls.Add(Me.bedHumidityHigh)
        Me.LayoutControl4.Controls.Add(Me.bedHumidityLow)
        Me.LayoutControl4.Controls.Add(Me.cmbSegregation)
        Me.LayoutControl4.Controls.Add(Me.txtTimeInterval)
        Me.LayoutControl4.Controls.Add(Me.chkWriteEnabled)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutControl4.Location = New System.Drawing.Point(6, 6)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsView.DrawItemBorders = True
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(567, 391)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'ExArchivePassword
        '
        Me.ExArchivePassword.Location = New System.Drawing.Point(104, 178)
        Me.ExArchivePassword.Name = "ExArchivePassword"
        Me.ExArchivePassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ExArchivePassword.Size = New System.Drawing.Size(410, 20)
        Me.ExArchivePassword.StyleController = Me.LayoutControl4
        Me.ExArchivePassword.TabIndex = 18
        '
        'ExArchiveUser
        '
        Me.ExArchiveUser.Location = New System.Drawing.Point(104, 154)
        Me.ExArchiveUser.Name = "ExArchiveUser"
        Me.ExArchiveUser.Size = New System.Drawing.Size(410, 20)
        Me.ExArchiveUser.StyleController = Me.LayoutControl4
        Me.ExArchiveUser.TabIndex = 17
        '
        'ExArchiveDatabase
        '
        Me.ExArchiveDatabase.Location = New System.Drawing.Point(104, 130)
        Me.ExArchiveDatabase.Name = "ExArchiveDatabase"
        Me.ExArchiveDatabase.Size = New System.Drawing.Size(410, 20)
        Me.ExArchiveDatabase.StyleController = Me.LayoutControl4
        Me.ExArchiveDatabase.TabIndex = 16
        '
        'ExArchiveHost
        '
        Me.ExArchiveHost.Location = New System.Drawing.Point(104, 106)
        Me.ExArchiveHost.Name = "ExArchiveHost"
        Me.ExArchiveHost.Size = New System.Drawing.Size(410, 20)
        Me.ExArchiveHost.StyleController = Me.LayoutControl4
        Me.ExArchiveHost.TabIndex = 15
        '
        'bedTWaterLow
        '
        Me.bedTWaterLow.Location = New System.Drawing.Point(116, 235)
        Me.bedTWaterLow.Name = "bedTWaterLow"
        Me.bedTWaterLow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedTWaterLow.Properties.Mask.EditMask = "f4"
        Me.bedTWaterLow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedTWaterLow.Size = New System.Drawing.Size(238, 20)
        Me.bedTWaterLow.StyleController = Me.LayoutControl4
        Me.bedTWaterLow.TabIndex = 13
        '
        'ExArchiveEnabled
        '
        Me.ExArchiveEnabled.Location = New System.Drawing.Point(104, 83)
        Me.ExArchiveEnabled.Name = "ExArchiveEnabled"
        Me.ExArchiveEnabled.Properties.Caption = ""
        Me.ExArchiveEnabled.Size = New System.Drawing.Size(410, 19)
        Me.ExArchiveEnabled.StyleController = Me.LayoutControl4
        Me.ExArchiveEnabled.TabIndex = 14
        '
        'bedTWaterHigh
        '
        Me.bedTWaterHigh.Location = New System.Drawing.Point(358, 235)
        Me.bedTWaterHigh.Name = "bedTWaterHigh"
        Me.bedTWaterHigh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedTWaterHigh.Properties.Mask.EditMask = "f4"
        Me.bedTWaterHigh.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedTWaterHigh.Size = New System.Drawing.Size(185, 20)
        Me.bedTWaterHigh.StyleController = Me.LayoutControl4
        Me.bedTWaterHigh.TabIndex = 12
        '
        'bedTAirLow
        '
        Me.bedTAirLow.Location = New System.Drawing.Point(116, 211)
        Me.bedTAirLow.Name = "bedTAirLow"
        Me.bedTAirLow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedTAirLow.Properties.Mask.EditMask = "f2"
        Me.bedTAirLow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedTAirLow.Size = New System.Drawing.Size(238, 20)
        Me.bedTAirLow.StyleController = Me.LayoutControl4
        Me.bedTAirLow.TabIndex = 12
        '
        'bedTAirHigh
        '
        Me.bedTAirHigh.Location = New System.Drawing.Point(358, 211)
        Me.bedTAirHigh.Name = "bedTAirHigh"
        Me.bedTAirHigh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedTAirHigh.Properties.Mask.EditMask = "f2"
        Me.bedTAirHigh.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedTAirHigh.Size = New System.Drawing.Size(185, 20)
        Me.bedTAirHigh.StyleController = Me.LayoutControl4
        Me.bedTAirHigh.TabIndex = 11
        '
        'bedPressureLow
        '
        Me.bedPressureLow.Location = New System.Drawing.Point(116, 187)
        Me.bedPressureLow.Name = "bedPressureLow"
        Me.bedPressureLow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedPressureLow.Properties.Mask.EditMask = "f1"
        Me.bedPressureLow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedPressureLow.Size = New System.Drawing.Size(238, 20)
        Me.bedPressureLow.StyleController = Me.LayoutControl4
        Me.bedPressureLow.TabIndex = 10
        '
        'bedPressureHigh
        '
        Me.bedPressureHigh.Location = New System.Drawing.Point(358, 187)
        Me.bedPressureHigh.Name = "bedPressureHigh"
        Me.bedPressureHigh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedPressureHigh.Properties.Mask.EditMask = "f1"
        Me.bedPressureHigh.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedPressureHigh.Size = New System.Drawing.Size(185, 20)
        Me.bedPressureHigh.StyleController = Me.LayoutControl4
        Me.bedPressureHigh.TabIndex = 9
        '
        'bedHumidityHigh
        '
        Me.bedHumidityHigh.Location = New System.Drawing.Point(358, 163)
        Me.bedHumidityHigh.Name = "bedHumidityHigh"
        Me.bedHumidityHigh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedHumidityHigh.Properties.Mask.EditMask = "f1"
        Me.bedHumidityHigh.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedHumidityHigh.Size = New System.Drawing.Size(185, 20)
        Me.bedHumidityHigh.StyleController = Me.LayoutControl4
        Me.bedHumidityHigh.TabIndex = 9
        '
        'bedHumidityLow
        '
        Me.bedHumidityLow.Location = New System.Drawing.Point(116, 163)
        Me.bedHumidityLow.Name = "bedHumidityLow"
        Me.bedHumidityLow.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.bedHumidityLow.Properties.Appearance.Options.UseBackColor = True
        Me.bedHumidityLow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bedHumidityLow.Properties.Mask.EditMask = "f1"
        Me.bedHumidityLow.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.bedHumidityLow.Size = New System.Drawing.Size(238, 20)
        Me.bedHumidityLow.StyleController = Me.LayoutControl4
        Me.bedHumidityLow.TabIndex = 8
        '
        'cmbSegregation
        '
        Me.cmbSegregation.Location = New System.Drawing.Point(104, 59)
        Me.cmbSegregation.Name = "cmbSegregation"
        Me.cmbSegregation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSegregation.Properties.Items.AddRange(New Object() {"111111111", "222222222", "3333333"})
        Me.cmbSegregation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSegregation.Size = New System.Drawing.Size(451, 20)
        Me.cmbSegregation.StyleController = Me.LayoutControl4
        Me.cmbSegregation.TabIndex = 6
        '
        'txtTimeInterval
        '
        Me.txtTimeInterval.Location = New System.Drawing.Point(104, 35)
        Me.txtTimeInterval.Name = "txtTimeInterval"
        Me.txtTimeInterval.Properties.Mask.EditMask = "f0"
        Me.txtTimeInterval.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTimeInterval.Size = New System.Drawing.Size(451, 20)
        Me.txtTimeInterval.StyleController = Me.LayoutControl4
        Me.txtTimeInterval.TabIndex = 5
        '
        'chkWriteEnabled
        '
        Me.chkWriteEnabled.Location = New System.Drawing.Point(104, 12)
        Me.chkWriteEnabled.Name = "chkWriteEnabled"
        Me.chkWriteEnabled.Properties.Caption = ""
        Me.chkWriteEnabled.Size = New System.Drawing.Size(451, 19)
        Me.chkWriteEnabled.StyleController = Me.LayoutControl4
        Me.chkWriteEnabled.TabIndex = 4
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem14, Me.LayoutControlGroup5, Me.LayoutControlGroup6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "Root"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(567, 391)
        Me.LayoutControlGroup4.Text = "Root"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkWriteEnabled
        Me.LayoutControlItem5.CustomizationFormText = "-"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(547, 23)
        Me.LayoutControlItem5.Text = "Archiwizuj pomiary"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtTimeInterval
        Me.LayoutControlItem8.CustomizationFormText = "-"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem8.Text = "Interwał [s]"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmbSegregation
        Me.LayoutControlItem14.CustomizationFormText = "-"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(547, 24)
        Me.LayoutControlItem14.Text = "Segreguj pomiary"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup5.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup5.CustomizationFormText = "Threshold parameters"
        Me.LayoutControlGroup5.ExpandButtonVisible = True
        Me.LayoutControlGroup5.ExpandOnDoubleClick = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem24})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(547, 270)
        Me.LayoutControlGroup5.Text = "Threshold parameters"
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.CustomizationFormText = "High limits"
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(334, 0)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(189, 17)
        Me.SimpleLabelItem6.Text = "Granica górna"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.CustomizationFormText = "-"
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(123, 0)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(211, 17)
        Me.SimpleLabelItem7.Text = "Granica dolna"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.CustomizationFormText = "-"
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(123, 17)
        Me.SimpleLabelItem8.Text = "-"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.bedHumidityLow
        Me.LayoutControlItem15.CustomizationFormText = "-"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(334, 24)
        Me.LayoutControlItem15.Text = "Humidity [%]"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.bedHumidityHigh
        Me.LayoutControlItem16.CustomizationFormText = "-"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(334, 17)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem16.Text = "-"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.bedPressureHigh
        Me.LayoutControlItem17.CustomizationFormText = "-"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(334, 41)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem17.Text = "-"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.bedPressureLow
        Me.LayoutControlItem19.CustomizationFormText = "Pressure"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(334, 24)
        Me.LayoutControlItem19.Text = "Pressure [hPa]"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.bedTAirHigh
        Me.LayoutControlItem20.CustomizationFormText = "-"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(334, 65)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem20.Text = "-"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.UseParentSetting
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.bedTAirLow
        Me.LayoutControlItem21.CustomizationFormText = "Air Temperature"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(334, 24)
        Me.LayoutControlItem21.Text = "Air T. [°C]"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.bedTWaterHigh
        Me.LayoutControlItem22.CustomizationFormText = "-"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(334, 89)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(189, 136)
        Me.LayoutControlItem22.Text = "-"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.bedTWaterLow
        Me.LayoutControlItem24.CustomizationFormText = "Water Temperature"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(334, 136)
        Me.LayoutControlItem24.Text = "Water T. [°C]"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseTextOptions = True
        Me.LayoutControlGroup6.AppearanceGroup.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlGroup6.CustomizationFormText = "-"
        Me.LayoutControlGroup6.ExpandButtonVisible = True
        Me.LayoutControlGroup6.Expanded = False
        Me.LayoutControlGroup6.ExpandOnDoubleClick = True
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem23, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(547, 30)
        Me.LayoutControlGroup6.Text = "Addidional archive"
        Me.LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ExArchiveEnabled
        Me.LayoutControlItem18.CustomizationFormText = "-"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(506, 23)
        Me.LayoutControlItem18.Text = "Enabled"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.ExArchiveHost
        Me.LayoutControlItem23.CustomizationFormText = "-"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(506, 24)
        Me.LayoutControlItem23.Text = "Host address"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.ExArchiveDatabase
        Me.LayoutControlItem26.CustomizationFormText = "-"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(506, 24)
        Me.LayoutControlItem26.Text = "Database name"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.ExArchiveUser
        Me.LayoutControlItem27.CustomizationFormText = "-"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(506, 24)
        Me.LayoutControlItem27.Text = "User name"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(89, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.ExArchivePassword
        Me.LayoutControlItem28.CustomizationFormText = "-"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(506, 24)
        Me.LayoutControlItem28.Text = "Password"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(89, 13)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.chkAutorun)
        Me.PanelControl1.Controls.Add(Me.cmdAnuluj)
        Me.PanelControl1.Controls.Add(Me.cmdSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(3, 483)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(584, 42)
        Me.PanelControl1.TabIndex = 14
        '
        'chkAutorun
        '
        Me.chkAutorun.AutoSize = True
        Me.chkAutorun.Location = New System.Drawing.Point(9, 6)
        Me.chkAutorun.Name = "chkAutorun"
        Me.chkAutorun.Size = New System.Drawing.Size(108, 17)
        Me.chkAutorun.TabIndex = 2
        Me.chkAutorun.Text = "Autorun Program"
        Me.chkAutorun.UseVisualStyleBackColor = True
        '
        'cmdAnuluj
        '
        Me.cmdAnuluj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnuluj.Image = My.Resources.Resources.Exit1
        Me.cmdAnuluj.Location = New System.Drawing.Point(329, 5)
        Me.cmdAnuluj.Name = "cmdAnuluj"
        Me.cmdAnuluj.Size = New System.Drawing.Size(122, 32)
        Me.cmdAnuluj.TabIndex = 1
        Me.cmdAnuluj.Text = "Anuluj"
        Me.cmdAnuluj.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Image = My.Resources.Resources.Save
        Me.cmdSave.Location = New System.Drawing.Point(457, 5)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(122, 32)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "Zapisz"
        '
        'xfrmConfigThermoHigroBarometer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 528)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "Black"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "xfrmConfigThermoHigroBarometer"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Text = "Termo-higro-barometr"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbManufacturer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.chkEnabledWaterThemperature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnabledAirThemperature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnabledHumidity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnabledPressure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHotKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtT2Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPokazTemperWody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDirectModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSerialSpeed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSerialPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layT2Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtabKalibracja.ResumeLayout(False)
        CType(Me.tlstCalibrPrms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.ExArchivePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExArchiveUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExArchiveDatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExArchiveHost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedTWaterLow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExArchiveEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedTWaterHigh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedTAirLow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedTAirHigh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedPressureLow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedPressureHigh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedHumidityHigh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bedHumidityLow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSegregation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWriteEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

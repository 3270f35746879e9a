<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIXNEBEX
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIXNEBEX))
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblCisnienie = New DevExpress.XtraEditors.LabelControl()
        Me.lblWilgotnosc = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempPow = New DevExpress.XtraEditors.LabelControl()
        Me.lblGestosc = New DevExpress.XtraEditors.LabelControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblgm3 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTwody = New DevExpress.XtraEditors.LabelControl()
        Me.lblData = New DevExpress.XtraEditors.LabelControl()
        Me.lblZegar = New DevExpress.XtraEditors.LabelControl()
        Me.piConfig = New System.Windows.Forms.PictureBox()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.mnuConfigIXNEBEX = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuLanguage = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuApp = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdConfig = New DevExpress.XtraEditors.DropDownButton()
        Me.tmrTime = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbcOpacity = New DevExpress.XtraEditors.TrackBarControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.cmdChartRealTimeShow = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdArchive = New DevExpress.XtraEditors.SimpleButton()
        Me.picMinimize = New System.Windows.Forms.PictureBox()
        Me.lblgkg = New DevExpress.XtraEditors.LabelControl()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lneG = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lblTempWody = New DevExpress.XtraEditors.LabelControl()
        Me.lblStCw = New DevExpress.XtraEditors.LabelControl()
        Me.lblG = New DevExpress.XtraEditors.LabelControl()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnuApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbcOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbcOpacity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.close_normal
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picClose.Location = New System.Drawing.Point(295, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(45, 19)
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitle.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.lblTitle.Enabled = False
        Me.lblTitle.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblTitle.Location = New System.Drawing.Point(24, 3)
        Me.lblTitle.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblTitle.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(118, 13)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Modul Srodowiskowy"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.BackgroundImage = My.Resources.Resources.wskaznik
        Me.PictureEdit1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureEdit1.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit1.Size = New System.Drawing.Size(18, 18)
        Me.PictureEdit1.TabIndex = 4
        '
        'lblCisnienie
        '
        Me.lblCisnienie.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCisnienie.Appearance.Font = New System.Drawing.Font("LcdD", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCisnienie.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblCisnienie.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCisnienie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCisnienie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCisnienie.Enabled = False
        Me.lblCisnienie.Location = New System.Drawing.Point(124, 30)
        Me.lblCisnienie.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblCisnienie.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblCisnienie.Name = "lblCisnienie"
        Me.lblCisnienie.Size = New System.Drawing.Size(168, 34)
        Me.lblCisnienie.TabIndex = 5
        Me.lblCisnienie.Text = "0000.0 "
        '
        'lblWilgotnosc
        '
        Me.lblWilgotnosc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblWilgotnosc.Appearance.Font = New System.Drawing.Font("LcdD", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblWilgotnosc.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblWilgotnosc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblWilgotnosc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblWilgotnosc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblWilgotnosc.Enabled = False
        Me.lblWilgotnosc.Location = New System.Drawing.Point(139, 69)
        Me.lblWilgotnosc.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblWilgotnosc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblWilgotnosc.Name = "lblWilgotnosc"
        Me.lblWilgotnosc.Size = New System.Drawing.Size(153, 34)
        Me.lblWilgotnosc.TabIndex = 5
        Me.lblWilgotnosc.Text = "00.0 "
        '
        'lblTempPow
        '
        Me.lblTempPow.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTempPow.Appearance.Font = New System.Drawing.Font("LcdD", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTempPow.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblTempPow.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTempPow.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTempPow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTempPow.Enabled = False
        Me.lblTempPow.Location = New System.Drawing.Point(139, 109)
        Me.lblTempPow.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblTempPow.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTempPow.Name = "lblTempPow"
        Me.lblTempPow.Size = New System.Drawing.Size(153, 34)
        Me.lblTempPow.TabIndex = 5
        Me.lblTempPow.Text = "00,00 "
        '
        'lblGestosc
        '
        Me.lblGestosc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblGestosc.Appearance.Font = New System.Drawing.Font("LcdD", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblGestosc.Appearance.ForeColor = System.Drawing.Color.Khaki
        Me.lblGestosc.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblGestosc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGestosc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblGestosc.Enabled = False
        Me.lblGestosc.Location = New System.Drawing.Point(139, 189)
        Me.lblGestosc.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblGestosc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblGestosc.Name = "lblGestosc"
        Me.lblGestosc.Size = New System.Drawing.Size(153, 34)
        Me.lblGestosc.TabIndex = 5
        Me.lblGestosc.Text = "0.0000 "
        '
        'lbl1
        '
        Me.lbl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl1.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lbl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lbl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbl1.Enabled = False
        Me.lbl1.Location = New System.Drawing.Point(295, 48)
        Me.lbl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lbl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(38, 15)
        Me.lbl1.TabIndex = 5
        Me.lbl1.Text = "hPa "
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Enabled = False
        Me.LabelControl6.Location = New System.Drawing.Point(295, 128)
        Me.LabelControl6.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.LabelControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "°C"
        '
        'lbl2
        '
        Me.lbl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl2.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lbl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lbl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbl2.Enabled = False
        Me.lbl2.Location = New System.Drawing.Point(295, 88)
        Me.lbl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lbl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(38, 15)
        Me.lbl2.TabIndex = 5
        Me.lbl2.Text = "% "
        '
        'lblgm3
        '
        Me.lblgm3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblgm3.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblgm3.Appearance.ForeColor = System.Drawing.Color.Khaki
        Me.lblgm3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblgm3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblgm3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblgm3.Enabled = False
        Me.lblgm3.Location = New System.Drawing.Point(299, 208)
        Me.lblgm3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblgm3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblgm3.Name = "lblgm3"
        Me.lblgm3.Size = New System.Drawing.Size(34, 15)
        Me.lblgm3.TabIndex = 5
        Me.lblgm3.Text = "m³ "
        '
        'lbl3
        '
        Me.lbl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl3.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lbl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lbl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbl3.Enabled = False
        Me.lbl3.Location = New System.Drawing.Point(295, 128)
        Me.lbl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lbl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(38, 15)
        Me.lbl3.TabIndex = 5
        Me.lbl3.Text = "°C "
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Enabled = False
        Me.LabelControl10.Location = New System.Drawing.Point(24, 39)
        Me.LabelControl10.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.LabelControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(159, 16)
        Me.LabelControl10.TabIndex = 5
        Me.LabelControl10.Text = "Ciśnienie"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Enabled = False
        Me.LabelControl11.Location = New System.Drawing.Point(24, 79)
        Me.LabelControl11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.LabelControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(159, 16)
        Me.LabelControl11.TabIndex = 5
        Me.LabelControl11.Text = "Wilgotność"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Enabled = False
        Me.LabelControl12.Location = New System.Drawing.Point(24, 119)
        Me.LabelControl12.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.LabelControl12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(159, 16)
        Me.LabelControl12.TabIndex = 5
        Me.LabelControl12.Text = "Temp. powietrza"
        '
        'lblTwody
        '
        Me.lblTwody.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTwody.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTwody.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblTwody.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblTwody.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTwody.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTwody.Enabled = False
        Me.lblTwody.Location = New System.Drawing.Point(24, 159)
        Me.lblTwody.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblTwody.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTwody.Name = "lblTwody"
        Me.lblTwody.Size = New System.Drawing.Size(159, 16)
        Me.lblTwody.TabIndex = 5
        Me.lblTwody.Text = "Temp. wody"
        '
        'lblData
        '
        Me.lblData.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Appearance.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblData.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblData.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblData.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblData.Enabled = False
        Me.lblData.Location = New System.Drawing.Point(240, 240)
        Me.lblData.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblData.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(100, 19)
        Me.lblData.TabIndex = 5
        Me.lblData.Text = "09-04-22 "
        '
        'lblZegar
        '
        Me.lblZegar.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblZegar.Appearance.Font = New System.Drawing.Font("LcdD", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZegar.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblZegar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblZegar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblZegar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblZegar.Enabled = False
        Me.lblZegar.Location = New System.Drawing.Point(240, 265)
        Me.lblZegar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblZegar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblZegar.Name = "lblZegar"
        Me.lblZegar.Size = New System.Drawing.Size(100, 19)
        Me.lblZegar.TabIndex = 5
        Me.lblZegar.Text = "02:30:55 "
        '
        'piConfig
        '
        Me.piConfig.BackColor = System.Drawing.Color.Transparent
        Me.piConfig.BackgroundImage = My.Resources.Resources.bconfig_normal
        Me.piConfig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.piConfig.Location = New System.Drawing.Point(356, 3)
        Me.piConfig.Name = "piConfig"
        Me.piConfig.Size = New System.Drawing.Size(100, 33)
        Me.piConfig.TabIndex = 1
        Me.piConfig.TabStop = False
        Me.piConfig.Visible = False
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuConfigIXNEBEX, Me.mnuLanguage, Me.mnuAbout, Me.BarButtonItem1})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(374, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 308)
        Me.barDockControlBottom.Size = New System.Drawing.Size(374, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 308)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(374, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 308)
        '
        'mnuConfigIXNEBEX
        '
        Me.mnuConfigIXNEBEX.Caption = "Settings"
        Me.mnuConfigIXNEBEX.Glyph = My.Resources.Resources.Crystal_package_utilities
        Me.mnuConfigIXNEBEX.Id = 0
        Me.mnuConfigIXNEBEX.Name = "mnuConfigIXNEBEX"
        '
        'mnuLanguage
        '
        Me.mnuLanguage.Caption = "Language"
        Me.mnuLanguage.Glyph = My.Resources.Resources.languages
        Me.mnuLanguage.Id = 1
        Me.mnuLanguage.Name = "mnuLanguage"
        '
        'mnuAbout
        '
        Me.mnuAbout.Caption = "O programie"
        Me.mnuAbout.Glyph = My.Resources.Resources.Crystal_Clear_action_info
        Me.mnuAbout.Id = 2
        Me.mnuAbout.Name = "mnuAbout"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.AllowAllUp = True
        Me.BarButtonItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItem1.DropDownControl = Me.mnuApp
        Me.BarButtonItem1.Glyph = My.Resources.Resources.Crystal_Clear_app_package_settings
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'mnuApp
        '
        Me.mnuApp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuConfigIXNEBEX), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuLanguage), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuAbout)})
        Me.mnuApp.Manager = Me.BarManager1
        Me.mnuApp.Name = "mnuApp"
        Me.mnuApp.ShowCaption = True
        '
        'cmdConfig
        '
        Me.cmdConfig.AllowDrop = True
        Me.cmdConfig.AllowFocus = False
        Me.cmdConfig.DropDownControl = Me.mnuApp
        Me.cmdConfig.Image = My.Resources.Resources.Crystal_package_utilities
        Me.cmdConfig.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdConfig.Location = New System.Drawing.Point(12, 239)
        Me.cmdConfig.Name = "cmdConfig"
        Me.BarManager1.SetPopupContextMenu(Me.cmdConfig, Me.mnuApp)
        Me.cmdConfig.Size = New System.Drawing.Size(58, 42)
        Me.cmdConfig.TabIndex = 14
        '
        'tmrTime
        '
        Me.tmrTime.Interval = 500
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tbcOpacity
        '
        Me.tbcOpacity.EditValue = 30
        Me.tbcOpacity.Location = New System.Drawing.Point(172, 236)
        Me.tbcOpacity.Name = "tbcOpacity"
        Me.tbcOpacity.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tbcOpacity.Properties.LookAndFeel.SkinName = "Blue"
        Me.tbcOpacity.Properties.Maximum = 100
        Me.tbcOpacity.Properties.Minimum = 30
        Me.tbcOpacity.Size = New System.Drawing.Size(67, 45)
        Me.tbcOpacity.TabIndex = 6
        Me.tbcOpacity.Value = 30
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Dark Side"
        '
        'cmdChartRealTimeShow
        '
        Me.cmdChartRealTimeShow.AllowFocus = False
        Me.cmdChartRealTimeShow.Image = My.Resources.Resources.Nuvola_apps_kmplot
        Me.cmdChartRealTimeShow.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdChartRealTimeShow.Location = New System.Drawing.Point(76, 239)
        Me.cmdChartRealTimeShow.Name = "cmdChartRealTimeShow"
        Me.cmdChartRealTimeShow.Size = New System.Drawing.Size(42, 42)
        Me.cmdChartRealTimeShow.TabIndex = 15
        '
        'cmdArchive
        '
        Me.cmdArchive.AllowFocus = False
        Me.cmdArchive.Image = My.Resources.Resources.spreadsheet
        Me.cmdArchive.Location = New System.Drawing.Point(124, 239)
        Me.cmdArchive.Name = "cmdArchive"
        Me.cmdArchive.Size = New System.Drawing.Size(42, 42)
        Me.cmdArchive.TabIndex = 16
        '
        'picMinimize
        '
        Me.picMinimize.BackColor = System.Drawing.Color.Transparent
        Me.picMinimize.BackgroundImage = My.Resources.Resources.min_normal
        Me.picMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picMinimize.Location = New System.Drawing.Point(269, 0)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(27, 19)
        Me.picMinimize.TabIndex = 17
        Me.picMinimize.TabStop = False
        '
        'lblgkg
        '
        Me.lblgkg.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblgkg.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblgkg.Appearance.ForeColor = System.Drawing.Color.Khaki
        Me.lblgkg.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblgkg.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblgkg.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblgkg.Enabled = False
        Me.lblgkg.Location = New System.Drawing.Point(295, 189)
        Me.lblgkg.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblgkg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblgkg.Name = "lblgkg"
        Me.lblgkg.Size = New System.Drawing.Size(38, 15)
        Me.lblgkg.TabIndex = 5
        Me.lblgkg.Text = "kg "
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lneG})
        Me.ShapeContainer1.Size = New System.Drawing.Size(374, 308)
        Me.ShapeContainer1.TabIndex = 18
        Me.ShapeContainer1.TabStop = False
        '
        'lneG
        '
        Me.lneG.BorderColor = System.Drawing.Color.Khaki
        Me.lneG.Name = "lneG"
        Me.lneG.SelectionColor = System.Drawing.Color.White
        Me.lneG.X1 = 288
        Me.lneG.X2 = 326
        Me.lneG.Y1 = 204
        Me.lneG.Y2 = 204
        '
        'lblTempWody
        '
        Me.lblTempWody.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTempWody.Appearance.Font = New System.Drawing.Font("LcdD", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTempWody.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblTempWody.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTempWody.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTempWody.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTempWody.Enabled = False
        Me.lblTempWody.Location = New System.Drawing.Point(139, 149)
        Me.lblTempWody.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblTempWody.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblTempWody.Name = "lblTempWody"
        Me.lblTempWody.Size = New System.Drawing.Size(153, 34)
        Me.lblTempWody.TabIndex = 23
        Me.lblTempWody.Text = "00,00 "
        '
        'lblStCw
        '
        Me.lblStCw.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblStCw.Appearance.Font = New System.Drawing.Font("LcdD", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStCw.Appearance.ForeColor = System.Drawing.Color.LightBlue
        Me.lblStCw.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblStCw.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStCw.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblStCw.Enabled = False
        Me.lblStCw.Location = New System.Drawing.Point(295, 168)
        Me.lblStCw.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblStCw.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblStCw.Name = "lblStCw"
        Me.lblStCw.Size = New System.Drawing.Size(38, 15)
        Me.lblStCw.TabIndex = 24
        Me.lblStCw.Text = "°C "
        '
        'lblG
        '
        Me.lblG.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblG.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblG.Appearance.ForeColor = System.Drawing.Color.Khaki
        Me.lblG.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblG.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblG.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblG.Enabled = False
        Me.lblG.Location = New System.Drawing.Point(23, 197)
        Me.lblG.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.lblG.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(159, 16)
        Me.lblG.TabIndex = 25
        Me.lblG.Text = "Gęstość powietrza"
        '
        'frmIXNEBEX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Magenta
        Me.BackgroundImage = My.Resources.Resources.mainProject2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(374, 308)
        Me.Controls.Add(Me.lblgkg)
        Me.Controls.Add(Me.lblGestosc)
        Me.Controls.Add(Me.lblTempWody)
        Me.Controls.Add(Me.lblStCw)
        Me.Controls.Add(Me.lblG)
        Me.Controls.Add(Me.picMinimize)
        Me.Controls.Add(Me.cmdArchive)
        Me.Controls.Add(Me.cmdChartRealTimeShow)
        Me.Controls.Add(Me.cmdConfig)
        Me.Controls.Add(Me.tbcOpacity)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.lblZegar)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblTempPow)
        Me.Controls.Add(Me.lblWilgotnosc)
        Me.Controls.Add(Me.lblCisnienie)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.piConfig)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.lblgm3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lblTwody)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmIXNEBEX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnuApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbcOpacity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbcOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblCisnienie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWilgotnosc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTempPow As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGestosc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblgm3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTwody As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblZegar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents piConfig As System.Windows.Forms.PictureBox
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents mnuConfigIXNEBEX As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuLanguage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuApp As DevExpress.XtraBars.PopupMenu
    Friend WithEvents mnuAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tmrTime As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbcOpacity As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdConfig As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents cmdChartRealTimeShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdArchive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents lblgkg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lneG As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblTempWody As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStCw As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblG As DevExpress.XtraEditors.LabelControl

End Class

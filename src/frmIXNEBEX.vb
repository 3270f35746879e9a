' The main window polls a sensor device over a serial port and shows the latest pressure,
' humidity, air and water temperature and a density value. On load it sizes itself to the
' background for the chosen mode, translates its labels, opens the port through the shared worker
' and starts a 2-second poll timer that writes a request command. Replies raise NewMeasure, which
' is marshalled to the UI thread with Invoke before any label changes. A flag shared by the poll
' tick and that handler makes the display show dashes when a request went unanswered until the
' next tick. Picture buttons, a popup menu and an opacity track bar stand in for window chrome,
' and chart, archive and configuration windows are opened from here.
Imports IXNEBEX.ThermoHigroBarometers
Imports IXNEBEX.Configuration.Globals
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Threading
Imports System
Imports IXNEBEX.DB

Public Class frmIXNEBEX
    ''' <summary>
    ''' Created only at the end of Load, so it is Nothing until the form has loaded.
    ''' </summary>
    Friend _StickyWindow As StickyWindow

    ''' <summary>
    ''' Assigned from the worker in KonfiguracjaIXNEBEX; the Handles clauses below are wired only
    ''' from that point. It is also indexed by sensor ID to read each sensor's LastValue.
    ''' </summary>
    Private WithEvents TheHigBar As ThermoHigroBarometerRendatro
    Private lockObj As New Object
    Public WithEvents dbWriter As DatabaseWriter

    ''' <summary>
    ''' Starts True so the first poll does not blank the labels. Timer1_Tick sets it False and
    ''' Safe_NewMeasure sets it back to True, so a False seen on the next tick means no reply
    ''' arrived in between.
    ''' </summary>
    Private czyJestOdpowiedzIXNEBEX As Boolean = True
    Public Sub New()
        InitializeComponent()

        ' No border or caption; WndProc and CreateParams below supply dragging and block
        ' maximizing.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ControlBox = False
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = True
        Me.TopMost = True
        Me.StartPosition = FormStartPosition.CenterScreen

        dbWriter = New DatabaseWriter
    End Sub

    Private Sub frmIXNEBEX_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F12 Then
            frmDebug.Show()
        End If
    End Sub

    Private Sub frmIXNEBEX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before Show so the window already has the size of the chosen background image.
        SetupDesign(Config.PokazTempWody)

        SplashScreen1.Close()

        tbcOpacity.EditValue = Config.WindowOpacity
        ' Called directly so Opacity follows the saved value even if assigning EditValue raised no
        ' change event; this also writes the value back to the config.
        tbcOpacity_EditValueChanged(Nothing, Nothing)
        Me.Show()

        ' The clock stays off while labels are cleared and translated, and KonfiguracjaIXNEBEX may
        ' block in a modal dialog before it is re-enabled.
        tmrTime.Enabled = False

        lblData.Text = ""
        lblZegar.Text = ""
        lblCisnienie.Text = ""
        lblWilgotnosc.Text = ""
        lblTempPow.Text = ""
        lblGestosc.Text = ""
        lblTitle.Text = ""

        Lang.Translate(Me)
        Lang.Translate(BarManager1.Container.Components)
        ' The space is added after translation, so it trails the translated unit text the same way
        ' the value labels end in a space.
        lbl1.Text &= " "
        lbl2.Text &= " "
        lbl3.Text &= " "
        lblgm3.Text &= " "
        lblgkg.Text &= " "

        Dim tytul As String = Lang.GetText(My.Application.Info.Title)
        lblTitle.Text = String.Format("IXNEBEX Single v.{0}", My.Application.Info.Version.ToString)

        Text = lblTitle.Text
        KonfiguracjaIXNEBEX()
        tmrTime.Enabled = True


        _StickyWindow = New StickyWindow(Me)
    End Sub

    Private Sub SetupDesign(ByVal tWody As Boolean)
        ' IIf returns Object and evaluates both branches. With water temperature the taller image
        ' puts the bottom row at Y 231, otherwise 195; for False, tbcOpacity sits at 192, lblData
        ' at 196 and lblZegar at 221.
        Dim im As Bitmap = IIf(tWody, My.Resources.mainProject2, My.Resources.mainProject1)
        Dim pozY As Integer = IIf(tWody, 231, 195)

        BackgroundImage = im
        Width = im.Width
        Height = im.Height

        cmdConfig.Top = pozY
        cmdChartRealTimeShow.Top = pozY
        cmdArchive.Top = pozY
        tbcOpacity.Top = pozY - 3
        lblData.Top = pozY + 1
        lblZegar.Top = pozY + 26

        lblTwody.Visible = tWody
        lblTwody.Text = Config.T2Name
        lblTempWody.Visible = tWody
        lblStCw.Visible = tWody
        ' Without water temperature the density labels move up into the freed water row, g/m3 goes
        ' 19 px below g/kg and the separator line is drawn horizontally 2 px above it.
        If tWody = False Then
            lblG.Top = lblTwody.Top
            lblGestosc.Top = lblTempWody.Top
            lblgkg.Top = lblTempWody.Top
            lblgm3.Top = lblgkg.Top + 19
            lneG.Y1 = lblgm3.Top - 2
            lneG.Y2 = lneG.Y1
        End If
    End Sub

    Private Sub KonfiguracjaIXNEBEX()
        TheHigBar = IXNEBEXWorker.IXNEBEX
        Try
            ' If opening fails, TopMost is dropped so the message box is not hidden, and the
            ' configuration dialog opens; it sets TopMost back to True when it closes.
            If IXNEBEXWorker.RS232.IsOpen = False Then
                IXNEBEXWorker.RS232.Open()
            End If
        Catch ex As Exception
            TopMost = False
            XtraMessageBox.Show(Lang.GetText(Translation.msg.MSG_ThermoHigroBar_NotConnected_on_port_0_Probably_IsBusy, IXNEBEXWorker.RS232.PortName), _
                                Lang.GetText(Translation.msg.Title_err_connecting_RS232), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mnuConfigIXNEBEX_ItemClick(Nothing, Nothing)
        End Try


        ' Checked again because the configuration dialog may have changed the port. The direct
        ' call sends the first request at once instead of after 2 seconds.
        If IXNEBEXWorker.RS232.IsOpen Then
            Timer1.Interval = 2000
            Timer1.Enabled = True
            Timer1_Tick(Nothing, EventArgs.Empty)
        End If
    End Sub

    Private Sub Test()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If IXNEBEXWorker.RS232.IsOpen = False Then
                Exit Sub
            End If

            ' Labels keep their last values while replies keep arriving; a missed reply replaces
            ' them with dashes.
            If czyJestOdpowiedzIXNEBEX = False Then
                lblCisnienie.Text = "- "
                lblWilgotnosc.Text = "- "
                lblTempPow.Text = "- "
                lblTempWody.Text = "-"
                lblGestosc.Text = "- "
            End If
            czyJestOdpowiedzIXNEBEX = False

            Dim buff As Byte()

            ' DirectModule selects which request command is built; either way the bytes go out
            ' through the worker.
            If Config.DirectModule Then
                buff = IxnebexCommands.DirectGetWartosciCzujnikow()
            Else
                buff = IxnebexCommands.GetWartosciCzujnikow()
            End If

            IXNEBEXWorker.Write(buff)
        Catch ex As Exception
            REM Blad
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Private Sub TheHigBar_NewMeasure(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal Gestosc As Double) Handles TheHigBar.NewMeasure
        ' Invoke is synchronous, so the raising thread waits until the labels are updated.
        Invoke(New ThermoHigroBarometerRendatro.NewMeasureDelegate(AddressOf Safe_NewMeasure), Humidity, Pressure, AirThemp, WaterThemp, Gestosc)
    End Sub
    Private Sub Safe_NewMeasure(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal Gestosc As Double)
        ' Four values are read from each sensor's LastValue rather than the event arguments; only
        ' the density comes from the parameter. For example 1013.27 shows as "1013.3 " and a
        ' density of 1.2 as "1.2000 ".
        lblCisnienie.Text = Format(TheHigBar(ThermoHigroBarometerBase.SupportedSensors.PressureID).LastValue, "#0.0") & " "
        lblWilgotnosc.Text = Format(TheHigBar(ThermoHigroBarometerBase.SupportedSensors.HumidityID).LastValue, "#0.0") & " "
        lblTempPow.Text = Format(TheHigBar(ThermoHigroBarometerBase.SupportedSensors.AirThemperatureID).LastValue, "#0.00") & " "
        lblTempWody.Text = Format(TheHigBar(ThermoHigroBarometerBase.SupportedSensors.WaterThemperatureID).LastValue, "#0.00") & " "
        lblGestosc.Text = Format(Gestosc, "#0.0000") & " "

        czyJestOdpowiedzIXNEBEX = True
    End Sub

    Private Sub TheHigBar_SensorChange(ByVal Sensor As ThermoHigroBarometerBase.SensorInfo) Handles TheHigBar.SensorChange
    End Sub
    Private Sub Me_SensorChange(ByVal Sensor As ThermoHigroBarometerBase.SensorInfo)
    End Sub
    Private Sub TheHigBar_DebugInfo(ByVal source As Object, ByVal Info As String) Handles TheHigBar.DebugInfo
        Invoke(New ThermoHigroBarometerBase.DelegateDebug(AddressOf Me_DebugInfo), source, Info)
    End Sub
    Private Sub Me_DebugInfo(ByVal source As Object, ByVal Info As String)

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H10000 is WS_MAXIMIZEBOX; clearing it stops the system from maximizing the
            ' borderless window.
            cp.Style = cp.Style And Not &H10000
            Return cp
        End Get
    End Property

    Protected Overrides Sub WndProc(ByRef m As Windows.Forms.Message)
        Select Case m.Msg
            ' &H84 is WM_NCHITTEST. When the default answer is HTCLIENT (1) it becomes HTCAPTION
            ' (2), so dragging any bare part of the form moves the window.
            Case &H84
                MyBase.WndProc(m)
                If m.Result = CType(&H1, IntPtr) Then
                    m.Result = CType(&H2, IntPtr)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    Private Sub frmIXNEBEX_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Only a close started by the user asks for confirmation; closes for any other reason go
        ' through.
        If Not e.CloseReason = CloseReason.UserClosing Then
            Return
        Else
            Dim res As Boolean = XtraMessageBox.Show(Lang.GetText(Translation.msg.Question_Are_you_sure_you_wish_to_0, Lang.GetText(Translation.msg.Txt_Close_program)), Lang.GetText(Translation.msg.Title_closing_program), MessageBoxButtons.YesNo) = DialogResult.Yes
            If res Then
                Return
            End If
            ' Any answer other than Yes keeps the window open.
            e.Cancel = True
        End If
    End Sub

    Private Sub picClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseDown
        ' The pressed and hover images overlay the background; setting Image to Nothing lets the
        ' background artwork show again. The minimize and config buttons below work the same way.
        picClose.Image = My.Resources.close_down
    End Sub

    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter
        picClose.Image = My.Resources.close_over
    End Sub

    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave
        picClose.Image = Nothing
    End Sub

    Private Sub picClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseUp
        picClose.Image = Nothing
    End Sub

    Private Sub picMinimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub picMinimize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimize.MouseDown
        picMinimize.Image = My.Resources.min_down
    End Sub

    Private Sub picMinimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMinimize.MouseEnter
        picMinimize.Image = My.Resources.min_over
    End Sub

    Private Sub picMinimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMinimize.MouseLeave
        picMinimize.Image = Nothing
    End Sub

    Private Sub picMinimize_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimize.MouseUp
        picMinimize.Image = Nothing
    End Sub

    Private Sub piConfig_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles piConfig.MouseDown
        piConfig.Image = My.Resources.bconfig_down
    End Sub

    Private Sub piConfig_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles piConfig.MouseEnter
        piConfig.Image = My.Resources.bconfig_over
    End Sub

    Private Sub piConfig_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles piConfig.MouseLeave
        piConfig.Image = Nothing
    End Sub

    Private Sub piConfig_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles piConfig.MouseUp
        piConfig.Image = Nothing
    End Sub

    Private Sub piConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles piConfig.Click
        ' The application menu opens at the cursor rather than at a fixed spot.
        mnuApp.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub mnuConfigIXNEBEX_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuConfigIXNEBEX.ItemClick
        ' TopMost is lifted so the modal dialog is not covered by this window, and restored once
        ' it closes.
        TopMost = False
        xfrmConfigThermoHigroBarometer.ShowDialog(Me)
        TopMost = True
    End Sub


    Private Sub mnuLanguage_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuLanguage.ItemClick
        xfrmConfigLanguage.ShowDialog(Me)
        ' Disposing the default instance makes the next menu click open a fresh form.
        xfrmConfigLanguage.Dispose()
    End Sub

    Private Sub mnuAbout_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuAbout.ItemClick
        SplashScreen1.Show()
    End Sub

    Private Sub tmrTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTime.Tick
        ' The trailing spaces match the spacing used by the measurement labels.
        lblData.Text = Format(Now, "yy-MM-dd ")
        lblZegar.Text = Format(Now, "HH:mm:ss ")
    End Sub

    Private Sub tbcOpacity_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbcOpacity.EditValueChanged
        ' Values below the bar's Minimum are ignored.
        If tbcOpacity.Value < tbcOpacity.Properties.Minimum Then
            Return
        End If
        ' The bar holds a percentage, so 80 gives Opacity 0.8; each change is saved to the config
        ' at once.
        Opacity = tbcOpacity.Value / 100.0
        Config.WindowOpacity = tbcOpacity.Value
        Config.Save("")
    End Sub


    Private Sub dbWriter_MeasureWrited(ByVal Item As MeasureItem) Handles dbWriter.MeasureWrited

    End Sub

    Private Sub cmdChartRealTimeShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChartRealTimeShow.Click
        ' The chart runs its modal loop on its own thread, so this window keeps polling and
        ' updating meanwhile.
        Dim chartThread As New Threading.Thread(AddressOf ThreadChartRealTimeShow)
        chartThread.Start()
    End Sub

    Private Sub ThreadChartRealTimeShow()
        Dim ch As New xfrmChart
        Try
            ch.ShowDialog()
        Catch ex As Exception
            ' If ShowDialog throws, NieRysuj is called on the chart before it is disposed.
            ch.NieRysuj()
            Debug.Print(ex.ToString)
        End Try
        ch.Dispose()
    End Sub

    Private Sub cmdConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfig.Click
        mnuConfigIXNEBEX_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub cmdArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdArchive.Click
        ' Opens the archive window without blocking this one.
        xfrmArchive.Show()
    End Sub

    Private Sub TheHigBar_Exception(ByVal sender As Object, ByVal ex As System.Exception) Handles TheHigBar.Exception
        ' Device exceptions appear in a message box only under a debugger; otherwise they are
        ' dropped.
        If Debugger.IsAttached Then
            System.Windows.Forms.MessageBox.Show(ex.ToString, "Exception")
        End If
    End Sub
End Class

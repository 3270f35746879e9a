' Starts the application. Main creates the logger and the localizers, shows the splash screen, and
' loads the configuration from AppConfig.bin beside the executable. It then builds the
' translation, overrides a few settings, sets the UI culture, registers skins and starts a UDP
' listener on port 4040 before running the main form. The configuration must load before the
' translation and SetCulture, because both read it. Helpers choose the culture from the language
' file name, check a demo date, toggle autostart in the registry's Run key and format the title
' and version.
Option Compare Text
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports System
Imports Microsoft.Win32
Imports System.Globalization
Imports System.Reflection
Imports System.Threading

Friend Class Program

  ''' <summary>
  ''' Stays Nothing when the UDPSocket constructor in Main throws.
  ''' </summary>
  Public Shared UDP As UDPSocket
  Public Shared Log As Logger

  ''' <summary>
  ''' The private constructor keeps the class from being instantiated; every member is Shared.
  ''' </summary>
  Private Sub New()
  End Sub


  <STAThread()> _
  Public Shared Sub Main()
    Log = New Logger
    Log.WriteEntry("Uruchamianie", Logger.EntryEventType.Start, GetAppTitleAndVersion)
    Application.SetCompatibleTextRenderingDefault(False)

    DevExpress.XtraEditors.Controls.Localizer.Active = New PolishLocalizer()
    DevExpress.XtraReports.Localization.ReportLocalizer.Active = New ReportDesignerLocalizerPL()
    DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = New ReportPreviewLocalizerPL()


    ' Refresh and DoEvents let the splash paint before the slow configuration load blocks the
    ' thread.
    SplashScreen1.Show()
    SplashScreen1.Refresh()
    Application.DoEvents()

    Configuration.Globals.LoadConfig(Application.StartupPath & "\AppConfig.bin")
    Configuration.Globals.Lang = New Translation(Configuration.Globals.Config.GetLanguageFile, True, True)
    Configuration.Globals.Lang.AutoSave = False

    ' These values are forced after loading, so whatever the file holds for them is ignored in
    ' this run.
    Configuration.Globals.Config.ExternalArchive.Enabled = False
    Configuration.Globals.Config.DirectModule = True
    Configuration.Globals.Config.IXNEBEX.SerialPortSpeed = 115200

    SetCulture()
    If Environment.GetCommandLineArgs.Length > 0 Then
    End If
    BonusSkins.Register()
    OfficeSkins.Register()
    SkinManager.EnableFormSkins()
    SkinManager.EnableFormSkinsIfNotVista()
    Application.EnableVisualStyles()
    ' A UDP failure is only logged as a warning, and startup goes on without the listener.
    Try
      UDP = New UDPSocket(4040)
      UDP.Start()

    Catch ex As Exception
      Log.WriteException(ex, Logger.EntryEventType.Warning, Nothing)
    End Try

    ' End terminates the process once the main form closes.
    Application.Run(frmIXNEBEX)
    End
  End Sub

  ''' <summary>
  ''' With Option Compare Text, the match ignores case, so "polski.LNG" selects pl-pl. Other names
  ''' leave the culture unchanged, and errors are ignored.
  ''' </summary>
  Public Shared Sub SetCulture()
    Try
      Dim jezyk As String = Configuration.Globals.Config.LanguageFileName
      If (jezyk = "Polski.lng") Then
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("pl-pl")

      ElseIf (jezyk = "English.lng") Then
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en")
      ElseIf (jezyk = "German.lng") Then
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de")
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Compares OLE Automation dates. A maxDate later than now shows the availability message and
  ''' returns True; otherwise it returns False silently.
  ''' </summary>
  Protected Friend Shared Function RunAsDemoTo(maxDate As DateTime) As Boolean
    Dim start As Double = maxDate.ToOADate()
    Dim ends As Double = Now.ToOADate

    If (maxDate.ToOADate() > Now.ToOADate()) Then
      DevExpress.XtraEditors.XtraMessageBox.Show("Available to " & maxDate.ToLongDateString, "Demo version")
      Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' Writes each argument to the debug output as "CMD arg".
  ''' </summary>
  Private Shared Sub StartWithCommandLine(Commands() As String)
    For Each cmdLineStr As String In Commands
      Debug.WriteLine(String.Format("CMD {0}", cmdLineStr))

    Next
  End Sub

  ''' <summary>
  ''' Uses the machine-wide Run key, with a value named after the entry module's file name. The
  ''' getter is True only when the stored value equals the executable's full path.
  ''' </summary>
  Friend Shared Property AutoRun() As Boolean
    Get
      Dim regKey As RegistryKey
      Dim s As String

      regKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)
      s = CStr(regKey.GetValue(Assembly.GetEntryAssembly.ManifestModule.Name, ""))
      regKey.Close()

      If s = Assembly.GetEntryAssembly.Location Then
        Return True
      Else
        Return False
      End If
    End Get
    Set(ByVal Value As Boolean)
      Dim regKey As RegistryKey
      regKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
      If Value Then
        regKey.SetValue(Assembly.GetEntryAssembly.ManifestModule.Name, Assembly.GetEntryAssembly.Location, RegistryValueKind.String)
      Else
        ' Passing False means that deleting a value that does not exist does not throw.
        regKey.DeleteValue(Assembly.GetEntryAssembly.ManifestModule.Name, False)
      End If
      regKey.Close()
    End Set
  End Property

  Friend Shared Function GetAppTitleAndVersion() As String
    Return String.Format("{0} {1}.{2}.{3}", My.Application.Info.Title, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision)
  End Function

End Class

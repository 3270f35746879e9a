Imports IXNEBEX.Tools

Namespace Configuration

''' <summary>
''' The program's settings, kept in AppConfig.bin through XmlParser. A new instance holds the
''' defaults that start the program.
''' </summary>
<Serializable()> _
Public Class Config
    Inherits XmlParser(Of Config)

    ''' <summary>
    ''' Only one manufacturer is defined; the configuration dialog lists these names through
    ''' Enum.GetNames and saves the choice through Enum.Parse, so a member added here appears in
    ''' that list and parses back.
    ''' </summary>
    Public Enum ixnebexManufacturer
        Rendatro
    End Enum

    ''' <summary>
    ''' Globals.IXNEBEXWorker reads this group once, when the worker is first built, so changes made
    ''' after that do not reach the running worker.
    ''' </summary>
    Public IXNEBEX As New GroupThermoHigroBarometer
    Public ExternalArchive As New ExternalArchiveConfig
    Public LimitsManager As New LimitsConfig
    ''' <summary>
    ''' Selects the direct command set and the direct frame layout in the calibration handlers of
    ''' the configuration dialog.
    ''' </summary>
    Public DirectModule As Boolean = True
    ''' <summary>
    ''' When False, the live chart gets no Water area, and T2Name, the title of that area, is
    ''' unused.
    ''' </summary>
    Public PokazTempWody As Boolean = True
    Public T2Name As String = "Temp. wody"
    Public WindowOpacity As Integer = 100
    ''' <summary>
    ''' GetLanguageFile joins this to LANGUAGE_PATH with a backslash, so "Polski.lng" becomes
    ''' StartupPath\Languages\Polski.lng.
    ''' </summary>
    Public LanguageFileName As String = "Polski.lng"

    Public Function GetLanguageFile() As String
        Return Globals.LANGUAGE_PATH & "\" & LanguageFileName
    End Function

    <Serializable()> _
    Public Class GroupThermoHigroBarometer
        Public Enabled As Boolean = True
        Public Manufacturer As ixnebexManufacturer = ixnebexManufacturer.Rendatro
        Public DeviceName As String = "IXNEBEX"
        Public DeviceSerial As String = ""
        Public SerialPortName As String = "COM1"
        Public SerialPortSpeed As Integer = 115200
        Public EnabledPressure As Boolean = True
        Public EnabledHumidity As Boolean = True
        Public EnabledAirThemperature As Boolean = True
        Public EnabledWaterThemperature As Boolean = True
        ''' <summary>
        ''' Stored as a Keys value; the dialog offers only F1 to F12 and writes the choice back by
        ''' member name.
        ''' </summary>
        Public HotKey As Keys = Keys.F5
    End Class

    <Serializable()> _
    Public Class ExternalArchiveConfig
        Public Enabled As Boolean = False
        Public Host As String = "localhost"
        Public Database As String = "ixnebex"
        Public UserName As String = "ixnebex"
        Public Password As String = ""
    End Class

    <Serializable()> _
    Public Class LimitsConfig
        ''' <summary>The order is the order of the segregation list in the configuration dialog.</summary>
        Public Enum WriteSegregation
            ''' <summary>
            ''' Database is value 0 and matches the first item, AllInOne; perMonth is 3 and matches
            ''' Monthly.
            ''' </summary>
            Database
            perDay
            perWeek
            perMonth
        End Enum

        Public WriteEnabled As Boolean = False
        Public TimeInterval As Integer = 60
        Public Segregation As WriteSegregation = WriteSegregation.perDay
        ''' <summary>
        ''' Each pair sets Lower.Value and Upper.Value, and both bounds start disabled because
        ''' Limit.Enabled defaults to False.
        ''' </summary>
        Public Humidity As New Limits(0, 100)
        Public Pressure As New Limits(950, 1050)
        Public AirThemperature As New Limits(0, 40)
        Public WaterThemperature As New Limits(0, 40)

        <Serializable()> _
        Public Class Limit
            Public Enabled As Boolean = False
            Public Value As Double
        End Class

        <Serializable()> _
        Public Class Limits
            Public Lower As New Limit
            Public Upper As New Limit

            ''' <summary>
            ''' Writes into the two Limit objects that the field initializers have already created,
            ''' so Lower and Upper are never Nothing after construction.
            ''' </summary>
            Public Sub New(lowerValue As Double, upperValue As Double)
                Lower.Value = lowerValue
                Upper.Value = upperValue
            End Sub
        End Class
    End Class
End Class

End Namespace

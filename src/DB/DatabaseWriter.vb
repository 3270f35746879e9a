' Stores humidity, pressure and temperature readings in .mdb files when writing is enabled. A
' reading that reaches NewMeasure is kept only if enough seconds have passed since the last stored
' one. It then gets a limit status per quantity and is inserted into a file named by the
' segregation mode. Assigning DatabaseName creates that file from an embedded template when it is
' absent, so the assignment comes before the connection opens. SetCurrentLimits reapplies the
' current limits to rows that are already loaded.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports IXNEBEX.ThermoHigroBarometers
Imports IXNEBEX.Configuration.Config.LimitsConfig
Imports System
Namespace DB

Public Class DatabaseWriter
    ''' <summary>
    ''' WriteEnabled is checked once here, so an instance built while writing is off never
    ''' subscribes, even if the setting is turned on later.
    ''' </summary>
    Public Sub New()
        If (Configuration.Globals.Config.LimitsManager.WriteEnabled = True) Then
            DatabaseDirectoryCheck()
            AddHandler ThermoHigroBarometerRendatro.NewMeasure, AddressOf NewMeasure
        End If
    End Sub

    Private Sub NewMeasure(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal gestosc As Double)
        ' LastMeasureTime lives in the application settings, so the spacing holds across restarts.
        ' With TimeInterval 60, a reading 45 seconds after the last stored one is dropped and one
        ' 60 seconds after is written.
        If GetElapsedTime(My.Settings.LastMeasureTime, DateTime.Now).TotalSeconds >= Configuration.Globals.Config.LimitsManager.TimeInterval Then
            ' MeasureItem takes pressure before humidity, the reverse of the handler's order.
            WriteToDatabase(New MeasureItem(Pressure, Humidity, AirThemp, WaterThemp))
        End If
    End Sub
    Private Sub WriteToDatabase(ByRef Item As MeasureItem)
        '
        '           Get limits
        '
        With Configuration.Globals.Config.LimitsManager
            Item.HumidityStatus = DatabaseWriter.GetLimitsState(Item.Humidity, .Humidity)
            Item.PressureStatus = DatabaseWriter.GetLimitsState(Item.Pressure, .Pressure)
            Item.AirTempStaus = DatabaseWriter.GetLimitsState(Item.AirTemperature, .AirThemperature)
            Item.WaterTempStatus = DatabaseWriter.GetLimitsState(Item.WaterTemperature, .WaterThemperature)
        End With

        '
        '           connection
        '
        DatabaseName = CreateDatabaseName()
        ' The DatabaseName assignment just above appends .mdb and copies in the template file if
        ' it is absent, so DataSource names an existing file.
        Dim DataSource As String = DatabaseDirectory + "\" + DatabaseName
        Dim ConnectionString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" + DataSource
        Dim oleDbConnection As New OleDbConnection(ConnectionString)
        '
        '           Query string
        '
        Dim query As New StringBuilder
        query.Append("INSERT INTO Measurements (MeasureTime, Pressure, Humidity, AirTemperature, WaterTemperature, PressureStatus, HumidityStatus, AirTempStaus, WaterTempStatus) ")
        query.Append("VALUES (?,?,?,?,?,?,?,?,?)")
        '
        '           Build oleDbCommand
        '
        Dim oleDbCommand As New OleDbCommand(query.ToString, oleDbConnection)
        ' OLE DB text commands bind the ? placeholders by position, not by name, so these Add
        ' calls must stay in the same order as the column list.
        oleDbCommand.Parameters.Add("@DateVal", OleDbType.Date).Value = Item.MeasureTime
        With Item
            oleDbCommand.Parameters.Add("@Pressure", OleDbType.Double).Value = .Pressure
            oleDbCommand.Parameters.Add("@Humidity", OleDbType.Double).Value = .Humidity
            oleDbCommand.Parameters.Add("@AirTemperature", OleDbType.Double).Value = .AirTemperature
            oleDbCommand.Parameters.Add("@WaterTemperature", OleDbType.Double).Value = .WaterTemperature
            oleDbCommand.Parameters.Add("@PressureStatus", OleDbType.Integer).Value = CInt(.PressureStatus)
            oleDbCommand.Parameters.Add("@HumidityStatus", OleDbType.Integer).Value = CInt(.HumidityStatus)
            oleDbCommand.Parameters.Add("@AirTempStaus", OleDbType.Integer).Value = CInt(.AirTempStaus)
            oleDbCommand.Parameters.Add("@WaterTempStatus", OleDbType.Integer).Value = CInt(.WaterTempStatus)
        End With
        '
        '           Execute Query
        '
        oleDbCommand.Connection.Open()

        ' Opening sits outside the Try, so a failure to open escapes to whoever raised NewMeasure,
        ' while a failed insert is swallowed.
        Try
            ' Inserts with the value DateVal
            oleDbCommand.ExecuteNonQuery()

            ' LastMeasureTime advances and MeasureWrited is raised only after a successful
            ' insert, so after a swallowed failure the next reading tries again.
            My.Settings.LastMeasureTime = Item.MeasureTime
            My.Settings.Save()
            RaiseEvent MeasureWrited(Item)
        Catch ex As Exception
        End Try
        oleDbConnection.Close()
    End Sub

    Private Function ToSQLDecimal(ByVal number As Double) As String
        Return number.ToString.Replace(",", ".")
    End Function

    Public Shared Function GetLimitsState(ByVal value As Double, ByVal limits As Limits) As MeasureItemStatus
        ' Upper is tested last, so it wins if both bounds are exceeded, which can only happen when
        ' the lower limit is above the upper one. Bounds are exclusive: with lower 20 and upper
        ' 30, both 20 and 30 are IsOk, 19.9 is IsTooLow and 30.1 is IsTooHigh.
        GetLimitsState = MeasureItemStatus.IsOk
        If ((limits.Lower.Enabled = True) AndAlso (value < limits.Lower.Value)) Then GetLimitsState = MeasureItemStatus.IsTooLow
        If ((limits.Upper.Enabled = True) AndAlso (value > limits.Upper.Value)) Then GetLimitsState = MeasureItemStatus.IsTooHigh
    End Function
    '
    '           Database name & path
    '               per Day
    '               per Week
    '               per Month
    '
    Private Function CreateDatabaseName() As String
        CreateDatabaseName = "Measurements"
        Dim Segregation As Configuration.Config.LimitsConfig.WriteSegregation = Configuration.Globals.Config.LimitsManager.Segregation
        Select Case Segregation
            Case WriteSegregation.Database
                CreateDatabaseName = "Measurements"
            Case WriteSegregation.perDay
                ' Invariant culture keeps the name as digits in year-month-day order whatever the
                ' machine locale.
                CreateDatabaseName = DateTime.Now.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            Case WriteSegregation.perWeek
                ' For example, day 10 of the year gives the year followed by .Week_2.
                CreateDatabaseName = DateTime.Now.Year.ToString + ".Week_" + GetWeekOfYear().ToString
            Case WriteSegregation.perMonth
                CreateDatabaseName = DateTime.Now.ToString("yyyy-MMMM", Globalization.CultureInfo.InvariantCulture)
        End Select
    End Function
    '
    '           For "my work" weeks start with NUMBER=1 i.e. First week of Year is NUMBER=1
    ' 
    Public Function GetWeekOfYear() As Integer
        ' Whole weeks so far, plus 1 for a started one. Days 1 to 7 give 1, day 8 gives 2, and
        ' day 15 gives 3.
        GetWeekOfYear = DateTime.Now.DayOfYear \ 7

        ' At the end of the year, day 364 gives 52, while days 365 and 366 give 53.
        If (DateTime.Now.DayOfYear Mod 7 > 0) Then
            GetWeekOfYear += 1
        End If

    End Function
    Public Shared Function GetElapsedTime(ByVal date1 As DateTime, ByVal date2 As DateTime) As TimeSpan
        ' The result is negative when the stored time is ahead of the clock, so readings are
        ' skipped until the clock catches up.
        Return date2 - date1
    End Function

    Private Sub DatabaseDirectoryCheck()
        ' This must run before the first DatabaseName assignment, which writes the template file
        ' into this folder.
        If Directory.Exists(DatabaseDirectory) = False Then
            Directory.CreateDirectory(DatabaseDirectory)
        End If
    End Sub
    '
    '
    '
    Public Shared ReadOnly Property DatabaseDirectory As String
        Get
            Return Application.StartupPath + "\" + "Measurements"
        End Get
    End Property


    Private _DatabaseName As String
    Public Property DatabaseName As String
        Get
            Return _DatabaseName
        End Get
        Set(value As String)
            ' The check ignores case, so a name already ending in .MDB is kept unchanged.
            If value.EndsWith(".mdb", StringComparison.OrdinalIgnoreCase) = False Then
                value &= ".mdb"
            End If

            Dim database As String = DatabaseDirectory() + "\" + value
            If (Not File.Exists(database)) Then
                ' The template is written only when the file is absent, so an existing database
                ' keeps its rows.
                File.WriteAllBytes(database, My.Resources.Measurements)
            End If
            _DatabaseName = value

            ' This runs on every assignment, and WriteToDatabase assigns once per stored reading,
            ' so the settings are saved on each write.
            My.Settings.LastDatabaseName = value
            My.Settings.Save()
        End Set
    End Property

    ''' <summary>
    ''' Set from outside to stop SetCurrentLimits; the loop clears it when it stops, but if it is
    ''' set while no loop runs, the next call stops before its first row.
    ''' </summary>
    Public Shared przerwijSetCurrentLimits As Boolean = False
    Public Delegate Sub CurrentLimitDelegate(ByVal Index As Integer)
    Public Shared Event CurrentLimitDel As CurrentLimitDelegate

    Public Shared Sub SetCurrentLimits(ByVal measurements As MainDS.MeasurementsDataTable)
        Dim row As MainDS.MeasurementsRow = Nothing
        Dim index As Integer = 0
        Dim limits As Configuration.Config.LimitsConfig = Configuration.Globals.Config.LimitsManager

        For Each row In measurements.Rows
            index += 1
            ' The event is raised before the stop check with a 1-based index, so a handler that
            ' sets the stop flag while handling index 3 leaves only rows 1 and 2 updated.
            RaiseEvent CurrentLimitDel(index)

            If przerwijSetCurrentLimits Then
                przerwijSetCurrentLimits = False
                Return
            End If

            ' Overwrites the stored statuses with those from the limits configured now.
            row.HumidityStatus = CInt(DatabaseWriter.GetLimitsState(row.Humidity, limits.Humidity))
            row.PressureStatus = CInt(DatabaseWriter.GetLimitsState(row.Pressure, limits.Pressure))
            row.AirTempStaus = CInt(DatabaseWriter.GetLimitsState(row.AirTemperature, limits.AirThemperature))
            row.WaterTempStatus = CInt(DatabaseWriter.GetLimitsState(row.WaterTemperature, limits.WaterThemperature))
        Next row
    End Sub
    Public Shared Event MeasureWrited(ByVal Item As MeasureItem)

End Class

Public Class MeasureItem
    Public ID As Integer
    Public MeasureTime As DateTime
    Public Pressure As Double
    Public Humidity As Double
    Public AirTemperature As Double
    Public WaterTemperature As Double
    Public PressureStatus As MeasureItemStatus
    Public HumidityStatus As MeasureItemStatus
    Public AirTempStaus As MeasureItemStatus
    Public WaterTempStatus As MeasureItemStatus

    Public Sub New(ByVal Pressure As Double, ByVal Humidity As Double, ByVal AirTemperature As Double, ByVal WaterTemperature As Double)
        ' This timestamp is the one inserted and then saved as LastMeasureTime.
        MeasureTime = DateTime.Now
        Me.Pressure = Pressure
        Me.Humidity = Humidity
        Me.AirTemperature = AirTemperature
        Me.WaterTemperature = WaterTemperature
    End Sub

    Public Sub New()
        MeasureTime = DateTime.Now
    End Sub
End Class

End Namespace

Imports IXNEBEX.Configuration

Namespace ThermoHigroBarometers
''' <summary>
''' Subclasses decode raw device frames in SetSensorsData and report results through the On*
''' methods, which raise the matching events.
''' </summary>
Public MustInherit Class ThermoHigroBarometerBase
    Public Enum SupportedSensors As Integer
        ''' <summary>
        ''' These values are the keys of Sensors, so each must stay unique.
        ''' </summary>
        HumidityID = 1 'wilgotność powietrza
        PressureID = 2 'ciśnienie
        WaterThemperatureID = 3 'temperatura wody
        AirThemperatureID = 4 'temperatura powietrza
    End Enum

    Public Delegate Sub DelegateSensorChange(ByVal Sensor As SensorInfo)
    Public Delegate Sub DelegateSensorsRefreshed()
    Public Delegate Sub DelegateException(sender As Object, ex As System.Exception)
    Public Delegate Sub DelegateDebug(ByVal source As Object, Info As String)
    Public Delegate Sub DelegateReceived(ByVal frame As CommonFrame)


    ''' <summary>
    ''' The fields are Protected Friend, so code outside the assembly and its subclasses cannot read
    ''' the values.
    ''' </summary>
    Public Class SensorInfo
        Protected Friend SensorID As SupportedSensors
        Protected Friend Enabled As Boolean = False
        Protected Friend LastValue As Decimal = 0
        Public Sub New(ByVal sensorID As SupportedSensors, ByVal enabled As Boolean, ByVal lastValue As Decimal)
            Me.SensorID = sensorID
            Me.Enabled = enabled
            Me.LastValue = lastValue
        End Sub
    End Class
    Public CzujnikiDodatkowe As Double() 'przy konfiguracji ustawiamy ile danych dodatkowych ma byc wysyłanych w ramce do MZ
    ''' <summary>
    ''' Zero also means "no reading yet", so it cannot be told apart from a real reading of 0.
    ''' </summary>
    Public Const NULLVALUE As Decimal = 0
    Protected Friend Sensors As Dictionary(Of SupportedSensors, SensorInfo)

    'Zdarzenie ogłaszające zmianę wartości na czujniku
    Public Event SensorChange As DelegateSensorChange
    Public Event SensorsRefreshed As DelegateSensorsRefreshed
    'Zdarzenie podnoszone, gdy nastąpi wyjątkowa sytuacja
    Public Event Exception As DelegateException
    'Zdarzenie informacyjne ( niekonieczne do przechwytywania)
    Public Event DebugInfo As DelegateDebug
    'Zdarzenie podnoszone gdy prawidłowo zostanie zidentyfikowana zawartość ramki
    Public Event Received As DelegateReceived
    'Zdarzenie gdy otrzymamy ramkę o odczytanej konfiguracji
    Public Event ModulGotowyDoKonfiguracji As DelegateReceived
    Public Event OdczytanoOffsetyCzujnika As DelegateReceived
    Public Event ZapisanoOffsetyCzujnika As DelegateReceived
    Public Event OdczytWszystkichCzujnikow As DelegateReceived
    Public Event OdczytKonfiguracji As DelegateReceived
    Public Event ZapisanoKonfiguracje As DelegateReceived


#Region "Methods"
    ''' <summary>
    ''' With no arguments, all four sensors are enabled.
    ''' </summary>
    Protected Friend Sub New()
        Me.New(True, True, True, True)
    End Sub

    ''' <summary>
    ''' Konstruktor inicjuje obecność różnych czujników
    ''' </summary>
    ''' <param name="HumidityEnabled"></param>
    ''' <param name="PressureEnabled"></param>
    ''' <param name="AirThempEnabled"></param>
    ''' <param name="WaterThempEnabled"></param>
    ''' <remarks></remarks>
    Protected Friend Sub New(ByVal HumidityEnabled As Boolean, ByVal PressureEnabled As Boolean, ByVal AirThempEnabled As Boolean, ByVal WaterThempEnabled As Boolean)
        ' All four sensors are always added, enabled or not. A disabled sensor keeps its entry
        ' with Enabled False, so lookups by any enum value find an entry.
        Me.Sensors = New Dictionary(Of SupportedSensors, SensorInfo)
        Me.Sensors.Add(SupportedSensors.HumidityID, New SensorInfo(SupportedSensors.HumidityID, HumidityEnabled, NULLVALUE))
        Me.Sensors.Add(SupportedSensors.PressureID, New SensorInfo(SupportedSensors.PressureID, PressureEnabled, NULLVALUE))
        Me.Sensors.Add(SupportedSensors.AirThemperatureID, New SensorInfo(SupportedSensors.AirThemperatureID, AirThempEnabled, NULLVALUE))
        Me.Sensors.Add(SupportedSensors.WaterThemperatureID, New SensorInfo(SupportedSensors.WaterThemperatureID, WaterThempEnabled, NULLVALUE))
    End Sub


    ''' <summary>
    ''' Podnosi zdarzenie o prawidłowo zidentyfikowanej ramce
    ''' </summary>
    ''' <param name="frame">ramka</param>
    ''' <remarks></remarks>
    Protected Friend Sub OnReceived(ByVal frame As CommonFrame)
        RaiseEvent Received(frame)
    End Sub
    Protected Friend Sub OnOdczytKonfiguracji(ByVal frame As CommonFrame)
        RaiseEvent OdczytKonfiguracji(frame)
    End Sub
    Protected Friend Sub OnZapisanoKonfiguracje(ByVal frame As CommonFrame)
        RaiseEvent ZapisanoKonfiguracje(frame)
    End Sub
    Protected Friend Sub OnModulGotowyDoKonfiguracji(ByVal frame As CommonFrame)
        RaiseEvent ModulGotowyDoKonfiguracji(frame)
    End Sub
    Protected Friend Sub OnOdczytanoOffsetyCzujnika(ByVal frame As CommonFrame)
        RaiseEvent OdczytanoOffsetyCzujnika(frame)
    End Sub

    Protected Friend Sub OnOdczytWszystkichCzujnikow(ByVal frame As CommonFrame)
        RaiseEvent OdczytWszystkichCzujnikow(frame)
    End Sub
    Protected Friend Sub OnZapisanoOffsetyCzujnika(ByVal frame As CommonFrame)
        RaiseEvent ZapisanoOffsetyCzujnika(frame)
    End Sub

    ''' <summary>
    ''' Na życzenie użytkownika klasy
    ''' </summary>
    ''' <param name="Info">data</param>
    ''' <remarks></remarks>
    Protected Friend Sub OnDebug(ByVal Info As String)
        RaiseEvent DebugInfo(Me, Info)
    End Sub

    ''' <summary>
    ''' Przetwarza dane pobrane z urządzenia i ustawia wartosc nowa na czujniku
    ''' </summary>
    ''' <param name="ID">Sensor ID</param>
    ''' <param name="newValue">nowa wartosc pomiaru</param>
    ''' <remarks></remarks>
    Protected Friend Sub OnSensorChange(ByVal ID As SupportedSensors, ByVal newValue As Decimal)
        ' Handlers get a new SensorInfo holding the new value. While they run, the indexer still
        ' returns the previous LastValue, so old and new can be compared. If a handler throws,
        ' LastValue is not updated. The event fires even for disabled sensors and for unchanged
        ' values.
        Dim si As New SensorInfo(Sensors(ID).SensorID, Sensors(ID).Enabled, newValue)
        RaiseEvent SensorChange(si)
        Sensors(ID).LastValue = newValue
    End Sub
    Protected Friend Sub OnSensorsRefreshed()
        RaiseEvent SensorsRefreshed()
    End Sub
    Protected Friend Sub OnException(ByVal ex As System.Exception)
        RaiseEvent Exception(Me, ex)
    End Sub

    ''' <summary>
    ''' Potrzebna do buildera zapytań
    ''' </summary>
    ''' <param name="id">ID czujnika</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public MustOverride Function GetQuerySensor(ByVal id As SupportedSensors) As Byte()

    ''' <summary>
    ''' Potrzebna do buildera zapytań
    ''' </summary>    
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public MustOverride Function GetQuerySensors() As Byte()

    ''' <summary>
    ''' Przetwarza dane pobrane z urządzenia : CLEAN-CASE
    ''' </summary>
    ''' <param name="sensorsData">tablica z surowymi bajtami</param>
    ''' <remarks></remarks>
    Public MustOverride Function SetSensorsData(ByVal sensorsData As Byte()) As Boolean

    ''' <summary>
    ''' Returns the stored SensorInfo itself, not a copy, so later updates show through it.
    ''' </summary>
    Default Public ReadOnly Property GetSensorInfo(ByVal parameterID As SupportedSensors) As SensorInfo
        Get
            Return Me.Sensors(parameterID)
        End Get
    End Property

    ''' <summary>
    ''' Zwraca enumerable informacji o wszystkich czujnikach
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetSensors As Dictionary(Of SupportedSensors, SensorInfo).ValueCollection
        Get
            ' This is a live view of the dictionary, not a snapshot.
            Return Me.Sensors.Values
        End Get
    End Property
    ''' <summary>
    ''' Metoda symulująca odczyt, bez dotknięcia urządzenia
    ''' </summary>
    ''' <param name="Humidity">wilgotność wzgędna</param>
    ''' <param name="Pressure">cisnienie atmosferyczne</param>
    ''' <param name="AirThemp">temp powietrza</param>
    ''' <param name="WaterThemp">temp wody</param>
    ''' <remarks></remarks>
    Public Overridable Overloads Sub Symuluj(ByVal Humidity As Decimal, _
                                 ByVal Pressure As Decimal, _
                                 ByVal AirThemp As Decimal, _
                                 ByVal WaterThemp As Decimal)
        ' Each sensor gets its own SensorChange in this order, disabled ones included. A single
        ' SensorsRefreshed follows once all four values are stored.
        OnSensorChange(SupportedSensors.HumidityID, Humidity)
        OnSensorChange(SupportedSensors.PressureID, Pressure)
        OnSensorChange(SupportedSensors.AirThemperatureID, AirThemp)
        OnSensorChange(SupportedSensors.WaterThemperatureID, WaterThemp)
        OnSensorsRefreshed()
    End Sub

#End Region
End Class
End Namespace

Option Compare Text

Imports System.Globalization
Imports System.Text

Public Class IxnebexCommands

    ''' <summary>
    ''' Uwaga, na urzadzeniu rok jest liczony od 2000 roku.
    ''' </summary>
    Public Shared Function ConvertDateTimeToDeviceFormat(ByVal dt As DateTime) As String
        ' Gives 12 hex characters, two per field, in the order day, month, year-2000, hour,
        ' minute, second. 2024-03-05 14:07:09 becomes "0503180E0709".
        Return ToHexAlign2(dt.Day) & _
                ToHexAlign2(dt.Month) & _
                ToHexAlign2(dt.Year - 2000) & _
                ToHexAlign2(dt.Hour) & _
                ToHexAlign2(dt.Minute) & _
                ToHexAlign2(dt.Second)

    End Function

    ''' <summary>
    ''' Reads the layout written by ConvertDateTimeToDeviceFormat. Fewer than 12 characters makes
    ''' Substring throw, and non-hex text makes Convert.ToInt32 throw.
    ''' </summary>
    Public Shared Function ConvertDateTimeFromDeviceFormat(ByVal hex As String) As DateTime
        Dim it() As Integer = _
            { _
               Convert.ToInt32(hex.Substring(0, 2), 16), 'day
                Convert.ToInt32(hex.Substring(2, 2), 16), 'month
                Convert.ToInt32(hex.Substring(4, 2), 16) + 2000, 'year
                Convert.ToInt32(hex.Substring(6, 2), 16), 'hour
                Convert.ToInt32(hex.Substring(8, 2), 16), 'mmin
                Convert.ToInt32(  hex.Substring(10, 2), 16)  's
                        }
        ' The constructor takes year, month, day, so the array is read out of order. An impossible
        ' date such as day 0 throws here.
        Return New DateTime(it(2), it(1), it(0), it(3), it(4), it(5))
    End Function

#Region "21h - Zegar RTC"

    Public Shared Function GetZegarRTC() As [Byte]()
        Return BuildRequest("2", "4")
    End Function

    Public Shared Function SetZegarRTC(ByVal dataCzas As DateTime) As [Byte]()
        Return BuildRequest("2", "3", ConvertDateTimeToDeviceFormat(dataCzas))
    End Function
#End Region

#Region "33h - Identyfikacja modułu"
    Public Shared Function GetIdentyfikacja() As [Byte]()
        Return BuildRequest("3", "0")
    End Function

    Public Shared Function GetWersjaProgramu() As [Byte]()
        Return BuildRequest("3", "1")
    End Function

    Public Shared Function SetRestartModulu() As [Byte]()
        Return BuildRequest("3", "2")
    End Function
#End Region

#Region "44h - kalibracja czujników "

    Public Shared Function GetKalibracjaLoad() As [Byte]()
        Return BuildRequest("4", "0")
    End Function
    
    Public Shared Function GetKalibracja(ByVal idCzujnika_0do15 As Integer) As [Byte]()
        Return BuildRequest("4", "1", idCzujnika_0do15.ToString())    
    End Function

    Public Shared Function SetKalibracja(idCzujnika_0do15 As Integer, ByVal temp1 As Double, ByVal temp2 As Double, ByVal wilgotnosc As Double, ByVal cisnienie As Double) As [Byte]()
        ' Field order is id, temp1, temp2, humidity, pressure.
        Return BuildRequest("4", "2", idCzujnika_0do15.ToString(), ToInvariant(temp1), ToInvariant(temp2), ToInvariant(wilgotnosc), ToInvariant(cisnienie))
    End Function
#End Region

#Region "55 - Konfiguracja IXNEBEX"

    Public Shared Function GetWartosciCzujnikow() As [Byte]()
        Return BuildRequest("5", "0")
    End Function

    Public Shared Function GetConfig() As Byte()
        Return IxnebexCommands.BuildRequest("5", "1")
    End Function

    ''' <param name="water_pump_time">Czas pracy pompy w trybie serwsowym. Wartosci: 5 ... 600. Jezeli 0 wybrana zostanie wartosc 30</param>
    ''' <param name="flash_seve_interval">Zegar - czas w sekundach co jaki ma byc zapis na flash. Wartosci: 0 ... 3600. Jezeli 0 to wartosc 60 (czyli zapis co 1 minute)</param>
    ''' <param name="flash_save_interval_vbat">Czas w sekundach co ile sekund badac napiecie zasilania. Wartosci 0... 120. Jezeli 0 to wartosc 60.</param>
    Public Shared Function SetConfig(ByVal water_pump_time As Integer, ByVal flash_seve_interval As Integer, ByVal flash_save_interval_vbat As Integer) As Byte()
        Return IxnebexCommands.BuildRequest("5", "2")
    End Function


    Public Shared Function SetConfigDomyslne() As Byte()
        Return IxnebexCommands.BuildRequest("5", "3")
    End Function

    Public Shared Function SetFlashWritable(ByVal zapisuj As Boolean) As Byte()
        ' "1" enables flash writing and "0" disables it.
        Dim sz As String = IIf(zapisuj, "1", "0")
        Return IxnebexCommands.BuildRequest("5", "5", sz)
    End Function
#End Region

#Region "66h - Komunikacja w zakresie trybu bezpośredniego"
    
    Public Shared Function DirectGetWartosciCzujnikow() As [Byte]()
        Return BuildRequest("4", "0")
    End Function
    
    Public Shared Function DirectGetKalibracja() As [Byte]()
        Return BuildRequest("4", "1")
    End Function

    Public Shared Function DirectSetKalibracja(ByVal temp1 As Double,ByVal temp2 As Double,ByVal wilgotnosc As Double,ByVal cisnienie As Double) As [Byte]()
        Return BuildRequest( "4", "2", ToInvariant(temp1), ToInvariant(temp2), ToInvariant(wilgotnosc), ToInvariant(cisnienie))    
    End Function
    
#End Region

#Region "99 - Pamieć Flash"

    ''' <param name="id">identyfiaktor rekordu w pamici flash. Na podstawie ktorego mozemy sprawdzic co jaki czas dodawany jest wpis</param>
    Public Shared Function GetFlashByID(ByVal id As Integer) As Byte()
        Return IxnebexCommands.BuildRequest("6", "1", id.ToString())
    End Function

    ''' <param name="dtime">wybierz najblizszy wpis do podanej daty czasu (w zwracanym rekordzie powinnismy otrzymac co najmniej 1 min wczesniejsza wartosc niz podana date)</param>
    Public Shared Function GetFlashByDate(ByVal dtime As DateTime) As Byte()
        Return IxnebexCommands.BuildRequest("6", "2", ConvertDateTimeToDeviceFormat(dtime))
    End Function

    Public Shared Function GetFlashNext() As Byte()
        Return IxnebexCommands.BuildRequest("6", "3")
    End Function

    Public Shared Function GetFlashPrevious() As Byte()
        Return IxnebexCommands.BuildRequest("6", "4")
    End Function


    ''' <param name="dtime">Usun wpisy starsze niz podana data w parametrze</param>
    Public Shared Function SetFlashClearOlder(ByVal dtime As DateTime) As Byte()
        Return IxnebexCommands.BuildRequest("6", "5", ConvertDateTimeToDeviceFormat(dtime))
    End Function


    ''' <summary>
    ''' Formatuj flasha - usunie wszystkie pomiary. Usuwanie przez interfejs UI wymagac bedzie potwierdzenia. Ewentualnie wymaga 3 naciskow przycisku ktore symulujemy na UI
    ''' </summary>
    Public Shared Function SetFlashFormat() As Byte()
        Return IxnebexCommands.BuildRequest("6", "6")
    End Function

    Public Shared Function GetFlashOldest() As Byte()
        Return IxnebexCommands.BuildRequest("6", "7")
    End Function

    Public Shared Function GetFlashLatest() As Byte()
        Return IxnebexCommands.BuildRequest("6", "8")
    End Function

#End Region

#Region "Przygotuj żądanie"

    ''' <summary>
    ''' Frame layout is byte 6, "FF", each field followed by a tab, a two-digit XOR checksum, then
    ''' CR LF. For ("3", "0") the checksummed text is chr(6) &amp; "FF3" &amp; tab &amp; "0" &amp;
    ''' tab, and its XOR is 05.
    ''' </summary>
    Private Shared Function BuildRequest(ByVal ParamArray commands() As String) As [Byte]()
        Dim ascii As Encoding = Encoding.ASCII
        ' The trailing tab means the last field is also tab-terminated, so a frame with no fields
        ' still ends in one tab.
        Dim request As String = String.Join(vbTab, commands) + vbTab
        Dim nextRequest As String = ascii.GetString(New [Byte]() {EnDirection.Request}) + "FF" + request
        Dim r As Byte() = ascii.GetBytes(nextRequest)
        ' The checksum covers the prefix byte, "FF" and the body with its trailing tab, but not
        ' itself or the CR LF, so it must be computed before those are appended.
        Dim crc As Byte = ComputeCRC(r, 0, r.Length)
        Dim hexCrc As String = ToHexAlign2(crc)
        Dim strRequest As String = nextRequest + hexCrc + vbCr + vbLf

        ' Tabs become ";" only in the log text; the returned bytes keep the tabs.
        Dim msg As String = String.Format("OUT Request : {0}", strRequest.Replace(vbTab, ";"))
        DebugSupport.OnWyslany(msg)
        Debug.Print(msg)
        Return ascii.GetBytes(strRequest)
    End Function

#End Region

    ''' <summary>
    ''' Plain XOR of the bytes in the range, so byte order does not change the result and a zero
    ''' length returns 0.
    ''' </summary>
    Public Shared Function ComputeCRC(bytes As Byte(), indexStart As Integer, length As Integer) As Byte
        Dim crc As Byte = 0
        For i As Integer = indexStart To (length + indexStart) - 1
            crc = crc Xor bytes(i)
        Next
        Return crc
    End Function

    ''' <summary>
    ''' Invariant culture always gives "." as the decimal separator, e.g. 21.5, whatever the current
    ''' culture is.
    ''' </summary>
    Public Shared Function ToInvariant(ByVal d As Double) As String
        Return d.ToString(NumberFormatInfo.InvariantInfo)
    End Function

    ''' <summary>
    ''' Pads to two uppercase digits, so 5 gives "05" and 31 gives "1F". Only the low byte is
    ''' kept, so -1 gives "FF".
    ''' </summary>
    Public Shared Function ToHexAlign2(ByVal value As Integer) As String
        Dim v As Byte = CByte(value And 255)
        Return Convert.ToString(v, 16).PadLeft(2, "0").ToUpperInvariant()
    End Function

End Class

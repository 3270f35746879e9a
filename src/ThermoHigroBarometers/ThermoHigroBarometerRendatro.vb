Option Compare Text

Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Reflection
Imports IXNEBEX.Configuration

Namespace ThermoHigroBarometers
''' <summary>
''' Termohigrobarometr "Rendatro"
''' </summary>
''' <remarks></remarks>
Public Class ThermoHigroBarometerRendatro
    Inherits ThermoHigroBarometerBase
    Public Shared Event NewMeasure(ByVal Humidity As Double, ByVal Pressure As Double, _
                            ByVal AirThemp As Double, ByVal WaterThemp As Double, _
                            ByVal Gestosc As Double)

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal HumidityEnabled As Boolean, ByVal PressureEnabled As Boolean, ByVal AirThempEnabled As Boolean, ByVal WaterThempEnabled As Boolean)
        MyBase.New(HumidityEnabled, PressureEnabled, AirThempEnabled, WaterThempEnabled)
    End Sub


    Private oncePostgres As Boolean = True
    Public Overrides Function SetSensorsData(ByVal sensorsData() As Byte) As Boolean
        Dim ack As Boolean = False
        Dim response As String = System.Text.Encoding.ASCII.GetString(sensorsData).Replace(vbTab, ";")
        Dim msg = String.Format("IN  Response: {0}", response)
        DebugSupport.OnOdebrany(msg)
        System.Diagnostics.Debug.Print(msg)
        Dim wilg As Double
        Dim cisn As Double
        Dim Tpow As Double
        Dim Twoda As Double

        ' This runs on the first call of each instance, before the frame is checked.
        ' SetupExternalArchive is Shared, so every new instance repeats the connection setup.
        If oncePostgres Then
            oncePostgres = False
            SetupExternalArchive()
        End If

        Try
            Dim frame As CommonFrame = CommonFrame.Create(sensorsData)
            ' Once the frame parses, ack stays True. A later exception is logged and reported, but
            ' the method still returns True.
            ack = True

            ' Request-direction frames are rejected before the state is looked at.
            If frame.Direction = EnDirection.Request Then
                Return False
            End If

            ' A response without a state is rejected here, so the State comparisons below always
            ' have a value.
            If Not frame.State.HasValue Then Return False

            If Globals.Config.DirectModule Then
                ' In direct-module mode only group "4" frames are handled. Every other group
                ' returns False.
                If frame.Data(0) <> "4" Then Return False
                Select Case frame.Data(1)
                    Case "0"
                        If frame.State <> 0 OrElse frame.Data.Length < 7 Then
                            Program.UDP.DataToSend(Nothing)
                            Return False
                        End If

                        ' The field order in a direct "4";"0" frame is water temperature, air
                        ' temperature, humidity, pressure. InvariantInfo makes the dot the decimal
                        ' separator whatever the system locale is.
                        Twoda = Double.Parse(frame.Data(2), NumberFormatInfo.InvariantInfo)
                        Tpow = Double.Parse(frame.Data(3), NumberFormatInfo.InvariantInfo)
                        wilg = Double.Parse(frame.Data(4), NumberFormatInfo.InvariantInfo)
                        cisn = Double.Parse(frame.Data(5), NumberFormatInfo.InvariantInfo)

                        Try
                            ' FormatIxnebexData takes humidity, pressure, air temperature, water
                            ' temperature. A UDP failure here is ignored, so the readings are
                            ' still published and archived.
                            Program.UDP.DataToSend(UDPSocket.FormatIxnebexData(frame.Data(4), frame.Data(5), frame.Data(3), frame.Data(2), ""))
                        Catch ex As Exception
                        End Try

                        '============================================================================
                        ' Gęstość [kg/m3] = ciśnienie[Pa]/(287.05[dżul/kg K]*(temp pow + 273.15[K]))
                        '============================================================================
                        ' Zmiana jednostki ciśnienia z [Pa] na [hPa]
                        ' cisn[hPa] -> cisn[Pa] => ciśnienie [Pa] = ciśnienie [hPa] * 100
                        '============================================================================
                        Dim GestoscPowietrza As Double = Math.Round(cisn * 100 / (287.05 * (Tpow + 273.15)), 4)

                        ' Example of the density above: 1013.25 hPa at 20 °C gives 101325 /
                        ' (287.05 * 293.15) ≈ 1.2041 kg/m3.
                        OnSensorChange(SupportedSensors.HumidityID, CDec(wilg))
                        OnSensorChange(SupportedSensors.PressureID, CDec(cisn))
                        OnSensorChange(SupportedSensors.AirThemperatureID, CDec(Tpow))
                        OnSensorChange(SupportedSensors.WaterThemperatureID, CDec(Twoda))
                        RaiseEvent NewMeasure(wilg, cisn, Tpow, Twoda, GestoscPowietrza)
                        OnSensorsRefreshed()

                        ' Archiving needs both the config switch and PostgreSQL.CanInsert. Insert
                        ' errors are swallowed in InsertExternalArchive.
                        If Globals.Config.ExternalArchive.Enabled AndAlso PostgreSQL.CanInsert Then
                            InsertExternalArchive(wilg, cisn, Tpow, Twoda)
                        End If
                    Case "1"
                        If frame.State = 0 Then
                            OnOdczytanoOffsetyCzujnika(frame)
                        End If
                    Case "2"
                        OnZapisanoOffsetyCzujnika(frame)
                End Select
                ' Every direct-module frame that reaches here returns True, even with an unmatched
                ' subcode, and none of them reaches OnReceived.
                Return True
            End If

            Select Case frame.Data(0)
                Case "2" ' W A R T O Ś C I   K O M P E N S A C J I   C Z U J N I K I W 
                    Select Case frame.Data(1)
                        Case "3" ' odpowiedź na zapytanie o wartości kompensacji 
                            If frame.State = 0 Then
                            End If

                        Case "4" ' odpowiedź na zapytanie o datę ostatniej kompensacji 
                            If frame.State = 0 Then
                                Dim datekomp As String = frame.Data(2)

                                Dim dana(6) As Integer

                                ' datekomp must hold at least 12 characters, as six two-digit hex
                                ' pairs. A shorter string makes Substring throw into the outer
                                ' handler. For example, "0A" in the year position gives 2010.
                                dana(0) = Convert.ToInt32(datekomp.Substring(0, 2), 16) '"dd" day in month, bytes (0-31) hex number format
                                dana(1) = Convert.ToInt32(datekomp.Substring(2, 2), 16) '"mm" month in year (0-11) hex number format
                                dana(2) = Convert.ToInt32(datekomp.Substring(4, 2), 16) + 2000 '"yy" year (e.g.: 8 = 2088) hex number format
                                dana(3) = Convert.ToInt32(datekomp.Substring(6, 2), 16) 'hh (0-24) hex number format
                                dana(4) = Convert.ToInt32(datekomp.Substring(8, 2), 16) 'mn (0-59) hex number format
                                dana(5) = Convert.ToInt32(datekomp.Substring(10, 2), 16) 'ss (0-59) hex number format

                                ' odpowiedź na zapytanie o datę ostatniej kompensacji 
                                Dim odczytKompDate As New DateTime(dana(2), dana(1), dana(0), dana(3), dana(4), dana(5))
                            End If
                    End Select

                Case "3" ' U S T A W I E N I E   N O W Y C H   W A R T O Ś C I   K O M P E N S A C J I   
                    Select Case frame.Data(1)
                        Case "0" ' żądanie wartości kompensacji do zaprogramowania 
                            If frame.State = 0 Then
                            End If
                        Case "1" ' potwierdzenie przyjęcia nowych wartości 
                            If frame.State = 0 Then
                            End If

                        Case "2" ' potwierdzenie przyjęcia wartości kompensacji 
                    End Select

                Case "4" ' M E T A D A N E   D O   P R Z E T W O R N I K Ó W 
                    Select Case frame.Data(1)
                        Case "0" ' żądanie metainformacji o przetwornikach 
                            If frame.State = 0 Then
                                OnModulGotowyDoKonfiguracji(frame)
                            End If
                        Case "1" ' odpowiedź na żądanie metainformacji o przetwornikach 
                            If frame.State = 0 Then
                                OnOdczytanoOffsetyCzujnika(frame)
                            End If
                        Case "2" ' potwierdzenie przyjęcia nowych wartości 
                            OnZapisanoOffsetyCzujnika(frame)
                    End Select


                Case "5"
                    Select Case frame.Data(1)
                        Case "0" ' P O M I A R  
                            ' Indexes 2 to 6 are read. The order is channel, water temperature,
                            ' air temperature, humidity, pressure.
                            If frame.State <> 0 OrElse frame.Data.Length < 8 Then
                                Program.UDP.DataToSend(Nothing)
                                Return False
                            End If

                            Dim nrChannel As Integer = Integer.Parse(frame.Data(2))
                            Dim valTemp As Double = Double.Parse(frame.Data(3), NumberFormatInfo.InvariantInfo)
                            Dim valair As Double = Double.Parse(frame.Data(4), NumberFormatInfo.InvariantInfo)
                            Dim valHum As Double = Double.Parse(frame.Data(5), NumberFormatInfo.InvariantInfo)
                            Dim valpow As Double = Double.Parse(frame.Data(6), NumberFormatInfo.InvariantInfo)

                            ' This send is not wrapped. If it throws, the outer handler catches
                            ' it, nothing is published, and the method returns True.
                            Program.UDP.DataToSend(UDPSocket.FormatIxnebexData(frame.Data(5), frame.Data(6), frame.Data(4), frame.Data(3), "Single Module"))



                            '============================================================================
                            ' Gęstość [kg/m3] = ciśnienie[Pa]/(287.05[dżul/kg K]*(temp pow + 273.15[K]))
                            '============================================================================
                            ' Zmiana jednostki ciśnienia z [Pa] na [hPa]
                            ' cisn[hPa] -> cisn[Pa] => ciśnienie [Pa] = ciśnienie [hPa] * 100
                            '============================================================================
                            Dim GestoscPowietrzaDirectModule As Double = Math.Round(valpow * 100 / (287.05 * (valair + 273.15)), 4)

                            ' Example of the density above: 1013.25 hPa at 20 °C gives about
                            ' 1.2041 kg/m3.
                            OnSensorChange(SupportedSensors.HumidityID, CDec(valHum))
                            OnSensorChange(SupportedSensors.PressureID, CDec(valpow))
                            OnSensorChange(SupportedSensors.AirThemperatureID, CDec(valair))
                            OnSensorChange(SupportedSensors.WaterThemperatureID, CDec(valTemp))
                            RaiseEvent NewMeasure(valHum, valpow, valair, valTemp, GestoscPowietrzaDirectModule)
                            OnSensorsRefreshed()
                            OnOdczytWszystkichCzujnikow(frame)


                        Case "1" ' KONFIGURACJA URZĄDZENIA ZOSTAŁA ODCZYTANA
                            OnOdczytKonfiguracji(frame)
                        Case "2" ' POTWIERDZENIE OTRZYMANIA KONFIGURACJI
                            OnZapisanoKonfiguracje(frame)
                    End Select

                Case "6"

            End Select

            ' Reached for every parsed response outside direct-module mode, including groups and
            ' subcodes handled by no case.
            OnReceived(frame)

            ack = True
        Catch ex As Exception
            Program.Log.WriteException(ex, Logger.EntryEventType.Error, "w procedurze SetSensorsData")
            OnException(ex)
        Finally

        End Try

        Return ack
    End Function

    ''' <summary>
    ''' Connection and setup errors are swallowed, so a missing archive never stops measurement
    ''' handling.
    ''' </summary>
    Private Shared Sub SetupExternalArchive()
        If Globals.Config.ExternalArchive.Enabled Then
            Dim config = Globals.Config
            Try
                If PostgreSQL.SetConnection(config.ExternalArchive.Host, config.ExternalArchive.Database, config.ExternalArchive.UserName, config.ExternalArchive.Password) Then
                    ' Sensor id 0 is the same id that InsertExternalArchive passes to
                    ' InsertPomiar.
                    Dim idCzujnikaWewnetrzny As Integer() = New Integer() {0}
                    PostgreSQL.SetCzujniki(idCzujnikaWewnetrzny)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Shared Sub InsertExternalArchive(ByVal wilg As Double, ByVal cisn As Double, ByVal Tpow As Double, ByVal Twoda As Double)
        Try
            PostgreSQL.InsertPomiar(0, wilg, cisn, Tpow, Twoda)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This device has no per-sensor query. Readings come only from the frame built by
    ''' GetQuerySensors.
    ''' </summary>
    Public Overrides Function GetQuerySensor(ByVal id As SupportedSensors) As Byte()
        Return Nothing
    End Function

    Private Function GetCRC(ByVal bytes() As Byte, ByVal indexStart As Integer, ByVal length As Integer) As Byte
        Dim CRC As Byte = 0
        ' XOR of every byte from indexStart through indexStart + length - 1. A zero length returns
        ' 0, and a range running past the array throws.
        For i As Integer = indexStart To length + indexStart - 1
            CRC = CRC Xor bytes(i)
        Next
        Return CRC
    End Function

    Public Overrides Function GetQuerySensors() As Byte()
        ' Static keeps the frame between calls on this instance. An empty array means it has not
        ' been built yet. A failed build leaves it empty, so the next call tries again.
        Static cachedQuery As Byte() = New Byte() {}

        If cachedQuery.Length > 0 Then Return cachedQuery

        Try
            Dim ascii As Encoding = System.Text.Encoding.ASCII

            Dim CrcHex As String
            Dim pomiaryQuery As Byte() = New Byte(10) {}

            pomiaryQuery(0) = Byte.Parse("06", Globalization.NumberStyles.AllowHexSpecifier) '0x06 - SOH (Start-of-Header)
            CrcHex = BitConverter.ToString(New Byte() {&HFF}) '0xFF
            pomiaryQuery(1) = ascii.GetBytes(CrcHex)(0) '8 bitowa wartość ze znakiem to alias MODULE ADDRESS ->0xFF. Wartość ta umożlwia dowolną adresację.
            pomiaryQuery(2) = ascii.GetBytes(CrcHex)(1) '8 bitowa wartość ze znakiem to alias MODULE ADDRESS ->0xFF. Wartość ta umożlwia dowolną adresację.
            pomiaryQuery(3) = ascii.GetBytes("5")(0) ' Zapytanie o wynik pomiaru
            pomiaryQuery(4) = Byte.Parse("09", Globalization.NumberStyles.AllowHexSpecifier) ' 0x09 - TAB
            pomiaryQuery(5) = ascii.GetBytes("0")(0) '/ Musi być zawsze 0
            pomiaryQuery(6) = Byte.Parse("09", Globalization.NumberStyles.AllowHexSpecifier) ' 0x09 - TAB
            ' The checksum covers bytes 0 to 6, including the start byte. For this frame, 06 46 46
            ' 35 09 30 09 XOR to 0x03, so bytes 7 and 8 become the ASCII characters "03".
            Dim CRC As Byte() = {GetCRC(pomiaryQuery, 0, 7)}
            ' For a single byte, BitConverter.ToString yields exactly two uppercase hex digits
            ' with no dash, which is why only indexes 0 and 1 are read.
            CrcHex = BitConverter.ToString(CRC)
            pomiaryQuery(7) = ascii.GetBytes(CrcHex)(0)
            pomiaryQuery(8) = ascii.GetBytes(CrcHex)(1)
            pomiaryQuery(9) = Byte.Parse("0D", Globalization.NumberStyles.AllowHexSpecifier) ' end 0x0D - CR
            pomiaryQuery(10) = Byte.Parse("0A", Globalization.NumberStyles.AllowHexSpecifier) ' end 0x0A - LF

            cachedQuery = pomiaryQuery

            Return pomiaryQuery
        Catch ex As Exception
            OnException(ex)
            Return Nothing
        End Try
    End Function

    Public Delegate Sub NewMeasureDelegate(ByVal Humidity As Double, ByVal Pressure As Double, ByVal AirThemp As Double, ByVal WaterThemp As Double, ByVal Gestosc As Double)
End Class
End Namespace

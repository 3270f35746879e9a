' Reads measurement lines from a serial port and hands them to a sensor parser. The constructor
' configures the port from the settings, creates a Rendatro parser only when that manufacturer is
' selected, and starts a background read loop. The loop and Write both go through
' Configuration.Globals.IXNEBEXWorker, so that global must hold a worker before either runs.
Imports System.IO


Namespace ThermoHigroBarometers
Public Class ThermoHigroBarometerWorker
    Public WithEvents RS232 As IO.Ports.SerialPort
    Public WithEvents IXNEBEX As ThermoHigroBarometerBase

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="ixnebexSettings"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ixnebexSettings As Global.IXNEBEX.Configuration.Config.GroupThermoHigroBarometer)
        ' The port is set up as 8 data bits, no parity, one stop bit, but it is not opened here;
        ' whoever owns the worker must call Open.
        Me.RS232 = New IO.Ports.SerialPort(ixnebexSettings.SerialPortName, _
                                           ixnebexSettings.SerialPortSpeed, _
                                           IO.Ports.Parity.None, _
                                           8, _
                                           IO.Ports.StopBits.One)
        Me.RS232.Encoding = System.Text.Encoding.ASCII
        Me.RS232.NewLine = vbCrLf
        ' With an infinite timeout, ReadTo blocks until a CRLF arrives, so the loop never wakes on
        ' a timeout.
        Me.RS232.ReadTimeout = System.IO.Ports.SerialPort.InfiniteTimeout '-1
        'urządzenie tylko nadaje pomiary, nie akceptuje żadnego zapytania

        'Eksperymentalnie:
        If (ixnebexSettings.Manufacturer = Global.IXNEBEX.Configuration.Config.ixnebexManufacturer.Rendatro) Then
            ' Only the Rendatro setting assigns IXNEBEX; for any other manufacturer it stays Nothing.
            IXNEBEX = New Global.IXNEBEX.ThermoHigroBarometers.ThermoHigroBarometerRendatro(ixnebexSettings.EnabledHumidity, _
                                                                                  ixnebexSettings.EnabledPressure, _
                                                                                  ixnebexSettings.EnabledAirThemperature, _
                                                                                  ixnebexSettings.EnabledWaterThemperature)
        End If
        ' The loop may start before the port is opened; it just polls IsOpen every 20 ms until
        ' then.
        Threading.ThreadPool.QueueUserWorkItem(
              Sub(threadParam)
                  Me.OdbierajZrs232()
              End Sub)

    End Sub
    ''' <summary>
    ''' Writes an array of bytes to the RS232 port
    ''' </summary>
    ''' <param name="bytes">
    ''' The array of bytes to be written to the RS232 port
    ''' </param>
    ''' <returns>
    ''' If is written, true; otherwise false
    ''' </returns>
    Public Function Write(ByVal bytes() As Byte) As Boolean
        If (Not Configuration.Globals.IXNEBEXWorker.RS232.IsOpen) Then Return False
        ' Any output still pending is dropped before the new bytes are sent.
        Me.RS232.DiscardOutBuffer()
        Me.RS232.BreakState = False
        Try
            Me.RS232.Write(bytes, 0, bytes.Length)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub OdbierajZrs232()
        ' The constant 1 converts to True, so the loop ends only through the IOException branch.
        While (1)
            If (Me.RS232.IsOpen) Then
                Try

                    'IXNEBEX "ST,GS, 0.0020" + chr13 + chr10 
                    Dim Query As String = Me.RS232.ReadTo(vbCrLf)
                    ' Exit Try skips parsing for an empty line and falls through to the sleep.
                    If (String.IsNullOrEmpty(Query)) Then Exit Try

                    ' ReadTo strips the terminator, so it is appended again; "ST,GS, 0.0020"
                    ' becomes 15 bytes ending in 13, 10.
                    Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(Query + vbCrLf)
                    Configuration.Globals.IXNEBEXWorker.IXNEBEX.SetSensorsData(bytes)
                Catch ioex As IOException
                    ' An IOException means the port failed, so it is logged, the port is released
                    ' and the whole application exits.
                    Program.Log.WriteException(ioex, Logger.EntryEventType.Error, Nothing)
                    Try
                        Me.RS232.Close()
                        Me.RS232.Dispose()
                        Me.RS232.BaseStream.Dispose()
                    Catch
                    End Try
                    Program.Log.WriteEntry("Application.Exit()", Logger.EntryEventType.Stop, "w procedurze: OdbierajZrs232()")
                    Application.Exit()
                    Exit Sub
                Catch ex As Exception
                End Try
            End If
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Class
End Namespace

' Stand-in for the thermo-hygro-barometer on RS-232 (a device, not available here). It reads the
' program's request frames from its end of a pseudo-terminal pair and answers each with a
' response frame: byte 7, "FF", the fields, the state (0), the XOR checksum, CR LF.
'   mono Device.exe <port> [water air humidity pressure]
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports IXNEBEX

Module Device
    ''' <summary>Readings from the command line; offsets set by calibration requests.</summary>
    Private readings As Double() = {12.5, 21.3, 45.1, 1013.2}
    Private offsets As Double() = {0, 0, 0, 0}

    Sub Main(args As String())
        If args.Length >= 5 Then readings = args.Skip(1).Take(4).Select(Function(a) Double.Parse(a, CultureInfo.InvariantCulture)).ToArray()
        ' Raw and without echo, whoever had the terminal before.
        Process.Start("stty", "-F " & args(0) & " raw -echo").WaitForExit()
        ' A stream each way: Mono's read-write FileStream on a terminal writes back what it read.
        Using input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
              port As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
            Dim line As New List(Of Byte)
            Do
                Dim b = input.ReadByte()
                If b < 0 Then Return
                line.Add(CByte(b))
                If b <> 10 Then Continue Do
                Dim answer = Respond(line.ToArray())
                line.Clear()
                If answer IsNot Nothing Then
                    port.Write(answer, 0, answer.Length)
                    port.Flush()
                End If
            Loop
        End Using
    End Sub

    ''' <summary>The answer to one request, or Nothing for a frame with a wrong checksum.</summary>
    Function Respond(request As Byte()) As Byte()
        Dim frame As CommonFrame
        Try
            frame = CommonFrame.Create(request)
        Catch ex As FormatException
            Return Nothing
        End Try
        Dim data = frame.Data
        Dim fields As New List(Of String) From {data(0), data(1)}
        Select Case data(0) & data(1)
            Case "40"
                fields.AddRange(Values(readings.Zip(offsets, Function(r, o) r + o)))
            Case "41"
                fields.AddRange(data.Skip(2))
                fields.AddRange(Values(offsets))
            Case "42"
                offsets = data.Skip(data.Length - 4).Select(Function(v) Double.Parse(v, CultureInfo.InvariantCulture)).ToArray()
            Case "50"
                fields.Add("0")
                fields.AddRange(Values(readings.Zip(offsets, Function(r, o) r + o)))
            Case "53"
                offsets = {0, 0, 0, 0}
        End Select
        fields.Add("0")
        Dim body = ChrW(7) & "FF" & String.Join(vbTab, fields) & vbTab
        Dim crc = IxnebexCommands.ComputeCRC(Encoding.ASCII.GetBytes(body), 0, body.Length)
        Return Encoding.ASCII.GetBytes(body & IxnebexCommands.ToHexAlign2(crc) & vbCrLf)
    End Function

    Function Values(numbers As IEnumerable(Of Double)) As IEnumerable(Of String)
        Return numbers.Select(Function(n) Math.Round(n, 4).ToString(CultureInfo.InvariantCulture))
    End Function
End Module

''' <summary>
''' Builds device response frames for these tests and for the reading and archive tests, then checks
''' how CommonFrame.Create reads them. Response computes ComputeCRC over the whole body, including
''' the leading byte, and appends it as two hex digits. The first test flips the lowest bit of the
''' checksum's last digit and then changes the leading byte to 5, and each change must be refused.
''' The second test reads the request from GetIdentyfikacja back as a Request with no state.
''' </summary>
Public Class ProtocolTests
    ''' <summary>A response frame as the device writes it: byte 7, "FF", tab-ended fields, XOR, CR LF.</summary>
    Public Shared Function Response(ParamArray fields() As String) As Byte()
        Dim body As String = ChrW(7) & "FF" & String.Join(vbTab, fields) & vbTab
        Dim crc As Byte = IxnebexCommands.ComputeCRC(Encoding.ASCII.GetBytes(body), 0, body.Length)
        Return Encoding.ASCII.GetBytes(body & crc.ToString("X2") & vbCrLf)
    End Function

    <Fact>
    Public Sub WrongChecksumOrDirectionIsRefused()
        Dim bytes = Response("4", "0", "0")
        bytes(bytes.Length - 3) = AscW("0"c) Xor bytes(bytes.Length - 3) Xor AscW("1"c)
        Assert.ThrowsAny(Of Exception)(Sub() CommonFrame.Create(bytes))
        bytes = Response("4", "0", "0")
        bytes(0) = 5
        Assert.ThrowsAny(Of Exception)(Sub() CommonFrame.Create(bytes))
    End Sub

    <Fact>
    Public Sub RequestFrameIsBuiltAndReadBackWithoutState()
        Dim request = IxnebexCommands.GetIdentyfikacja()
        Assert.Equal(ChrW(6) & "FF3" & vbTab & "0" & vbTab & "05" & vbCrLf, Encoding.ASCII.GetString(request))
        Dim frame = CommonFrame.Create(request)
        Assert.Equal(EnDirection.Request, frame.Direction)
        Assert.Equal({"3", "0"}, frame.Data)
        Assert.False(frame.State.HasValue)
    End Sub
End Class

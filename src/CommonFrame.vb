Imports System.Text

''' <summary>
''' One frame of the device protocol: the direction byte, the two-character address, each field
''' followed by a tab, two upper-case hex digits of the XOR of every byte before them, CR LF.
''' </summary>
Public Class CommonFrame
    Public ReadOnly Direction As EnDirection
    Public ReadOnly Address As String
    ''' <summary>Every field, the state of a response included.</summary>
    Public ReadOnly Data As String()

    Private Sub New(ByVal direction As EnDirection, ByVal address As String, ByVal data As String())
        Me.Direction = direction
        Me.Address = address
        Me.Data = data
    End Sub

    ''' <summary>The last field as a number for a response; no value for a request.</summary>
    Public ReadOnly Property State As Integer?
        Get
            Dim value As Integer
            If Direction = EnDirection.Response AndAlso Data.Length > 0 AndAlso Integer.TryParse(Data(Data.Length - 1), value) Then Return value
            Return Nothing
        End Get
    End Property

    ''' <summary>Reads a frame; a wrong direction byte or checksum throws.</summary>
    Public Shared Function Create(ByVal bytes As Byte()) As CommonFrame
        Dim text As String = Encoding.ASCII.GetString(bytes).TrimEnd(ControlChars.Cr, ControlChars.Lf)
        If text.Length < 5 Then Throw New FormatException("Frame too short: " & text)
        Dim direction As EnDirection = CType(AscW(text(0)), EnDirection)
        If direction <> EnDirection.Request AndAlso direction <> EnDirection.Response Then
            Throw New FormatException("Unknown direction byte " & AscW(text(0)))
        End If
        Dim body As String = text.Substring(0, text.Length - 2)
        Dim crc As Byte = IxnebexCommands.ComputeCRC(Encoding.ASCII.GetBytes(body), 0, body.Length)
        If IxnebexCommands.ToHexAlign2(crc) <> text.Substring(text.Length - 2).ToUpperInvariant() Then
            Throw New FormatException("Wrong checksum in frame " & body.Replace(vbTab, ";"))
        End If
        Dim fields As String = body.Substring(3)
        If fields.EndsWith(vbTab) Then fields = fields.Substring(0, fields.Length - 1)
        Return New CommonFrame(direction, text.Substring(1, 2), fields.Split(ControlChars.Tab))
    End Function
End Class

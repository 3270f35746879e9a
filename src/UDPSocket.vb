Imports System.Text
Imports System.Net
Imports System.Net.Sockets

Public Class UDPSocket
    Private udp As UdpClient
    Private _port As Integer = 0
    Private isActive As Boolean = False
    Private syncObject As New Object()
    Private data As String

    Public Sub New(port As Integer)
        _port = port
        ' Binds the listening socket as soon as the object is created, so the port is occupied
        ' even before Start is called.
        udp = New UdpClient(port)
    End Sub

    Public ReadOnly Property Port() As Integer
        Get
            Return _port
        End Get
    End Property

    Public Sub DataToSend(data As String)
        SyncLock syncObject
            Me.data = data
        End SyncLock
    End Sub

    Public Function Start() As Boolean
        ' Calling Start again while active does not issue a second receive, so only one receive is
        ' pending at a time.
        If isActive = True Then Return True
        isActive = True
        BeginReceiving()
        Return isActive
    End Function

    Private Sub BeginReceiving()
        udp.BeginReceive(AddressOf ReceiveCallback, Nothing)
    End Sub

    Private Sub ReceiveCallback(ar As IAsyncResult)
        ' EndReceive overwrites this with the sender's address, which is where any reply goes.
        Dim EndPoint As New IPEndPoint(IPAddress.Any, 0)

        Try
            Dim data As Byte() = udp.EndReceive(ar, EndPoint)

            If data IsNot Nothing Then
                Dim dataStr As String = System.Text.Encoding.ASCII.GetString(data)

                ' Datagrams without a trailing CR LF are ignored, but Finally still re-arms
                ' receiving.
                If Not dataStr.EndsWith(vbCrLf) Then
                    Exit Sub
                End If

                ' Since the text ends with CR LF it has at least two characters, so index 0
                ' exists; only a leading "G" gets a reply.
                If dataStr(0) = "G"c Then
                    Send(EndPoint)
                End If

            Else
                ' Buguj się najwyraźniej
                isActive = False
                udp.Close()
            End If

        Catch e As Exception
            ' Any receive error stops the loop for good, because Finally only re-arms while
            ' isActive is True.
            isActive = False
            udp.Close()

        Finally
            ' Dzianie się tylko wtedy, kiedy żyjemy
            If isActive = True Then
                BeginReceiving()
            End If
        End Try
    End Sub

    Private Sub Send(e As IPEndPoint)
        Dim data As Byte()
        Dim dataStrBuild As String

        SyncLock syncObject
            dataStrBuild = Me.data

            If String.IsNullOrEmpty(dataStrBuild) Then
                ' With no data set yet, or an empty string, the fallback text is sent instead.
                dataStrBuild = "THBR-Single DISCONNECTED"
            End If
            dataStrBuild += vbCrLf
            data = System.Text.Encoding.ASCII.GetBytes(dataStrBuild)

            ' The reply goes out from a new socket with its own local port, not the listening one.
            Using client As New UdpClient()
                client.Send(data, data.Length, e)
            End Using
            Debug.Print("Send: {0}", Me.data)
        End SyncLock
    End Sub

    Public Shared Function FormatIxnebexData(wilgotnosc As String, cisnienie As String, tPowietrza As String, tWody As String, Optional idCzujnika As String = "") As String
        Dim msg As New StringBuilder()

        ' For "45", "1013", "20", "18" this yields "45;1013;20;18;", with every field ending in a
        ' semicolon.
        msg.AppendFormat("{0};{1};{2};{3};", wilgotnosc, cisnienie, tPowietrza, tWody)
        Return msg.ToString()
    End Function

End Class

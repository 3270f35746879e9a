' Stores sensor readings (humidity, pressure, air and water temperature) in PostgreSQL over one
' shared connection. SetConnection builds the connection and tests it. SetCzujniki maps each
' sensor number to a row ID in the device table, looking up or inserting a device named after this
' host and the sensor. InsertPomiar then writes a measurement row under that ID. Calls must run in
' that order, because InsertPomiar reads Czujniki, which stays Nothing until SetCzujniki has run,
' and every query goes through OpenConnection.
Option Compare Text
Imports Npgsql
Imports System.Text
Public Class PostgreSQL
    ''' <summary>
    ''' Shared by every query; OpenConnection reopens it whenever its state is not Open.
    ''' </summary>
    Public Shared Connection As NpgsqlConnection
    ''' <summary>
    ''' Prefix of every device name, so each host gets its own device rows for the same sensor
    ''' numbers.
    ''' </summary>
    Public Shared ReadOnly MachineName As String = System.Net.Dns.GetHostName
    Private Const tabelaUrzadzenia As String = "ixnebex.r_urzadzenia"
    Private Const tabelaPomiary As String = "ixnebex.r_pomiary"
    ''' <summary>
    ''' Sensor number to urzadzenia_id; SetCzujniki replaces the whole dictionary rather than
    ''' merging into it.
    ''' </summary>
    Friend Shared Czujniki As Generic.Dictionary(Of Integer, Integer)
    Private Shared _CanInsert As Boolean = False
    ''' <summary>
    ''' Returns whether the connection could be opened; on success it is left open, because
    ''' IsConnectable opens it.
    ''' </summary>
    Public Shared Function SetConnection(server As String, database As String, userID As String, password As String) As Boolean
        Dim conString As String = String.Format("Server={0};User Id={1};Password={2};Database={3};", server, userID, password, database)
        'Kreator connection strings: http://www.connectionstrings.com/?carrier=postgresql#PostgreSQL

        Connection = New NpgsqlConnection(conString)
        Return IsConnectable()
    End Function

    ''' <summary>
    ''' On host "LAB", SetCzujniki(1, 2) looks up "LAB_1" and "LAB_2", inserts any that are missing,
    ''' and returns how many were mapped. Sensors whose insert fails are left out. A repeated sensor
    ''' number makes Dictionary.Add throw.
    ''' </summary>
    Public Shared Function SetCzujniki(ParamArray czujniki() As Integer) As Integer
        Dim czujnikiID As New Generic.Dictionary(Of Integer, Integer)

        For Each nr_czujnika As Integer In czujniki
            Dim id As Integer = 0
            If TryGetDeviceID(BuildDeviceName(nr_czujnika), id) Then
                czujnikiID.Add(nr_czujnika, id)
            Else
                id = InsertDevice(BuildDeviceName(nr_czujnika), nr_czujnika)
                If id > 0 Then czujnikiID.Add(nr_czujnika, id)
            End If
        Next
        PostgreSQL.Czujniki = czujnikiID
        ' CanInsert is True only when at least one sensor got an ID.
        _CanInsert = czujnikiID.Count > 0
        Return PostgreSQL.Czujniki.Count
    End Function

    ''' <summary>
    ''' Returns False without touching the database when the sensor was not mapped by SetCzujniki;
    ''' the timestamp is the local time at the moment of the insert.
    ''' </summary>
    Public Shared Function InsertPomiar(czujnik As Integer, wilgotnosc As Double, cisnienie As Double, tempPowietrza As Double, tempWody As Double) As Boolean
        Dim id_czujnika As Integer
        If Not Czujniki.TryGetValue(czujnik, id_czujnika) Then Return False
        Dim sql As New StringBuilder()
        sql.AppendFormat("insert into {0} (urzadzenia_id, dataczas_pomiaru, wilgotnosc, cisnienie, temperatura_powietrza, temperatura_wody) ", tabelaPomiary)
        sql.Append("values (:urzadzenia_id, :dataczas_pomiaru, :wilgotnosc, :cisnienie, :temperatura_powietrza, :temperatura_wody)")

        Using command As New NpgsqlCommand(sql.ToString, OpenConnection)
            command.Parameters.AddWithValue(":urzadzenia_id", id_czujnika)
            command.Parameters.AddWithValue(":dataczas_pomiaru", Now)
            command.Parameters.AddWithValue(":wilgotnosc", wilgotnosc)
            command.Parameters.AddWithValue(":cisnienie", cisnienie)
            command.Parameters.AddWithValue(":temperatura_powietrza", tempPowietrza)
            command.Parameters.AddWithValue(":temperatura_wody", tempWody)

            Return command.ExecuteNonQuery > 0
        End Using
    End Function
    Public Shared ReadOnly Property CanInsert As Boolean
        Get
            Return _CanInsert
        End Get
    End Property

    ''' <summary>
    ''' id is set to -1 first, so callers see -1 on every miss. The lookup matches the urzadzenie_ip
    ''' column against the name built by BuildDeviceName.
    ''' </summary>
    Public Shared Function TryGetDeviceID(IPorAny As String, ByRef id As Integer) As Boolean
        id = -1
        'Wyszukiwanie urządzenia
        Dim sql As String = String.Format("select urzadzenia_id from {0} where {0}.urzadzenie_ip = :urzadzenie_ip", tabelaUrzadzenia)
        Using cmd As New NpgsqlCommand(sql, OpenConnection)
            cmd.Parameters.AddWithValue(":urzadzenie_ip", IPorAny)
            Try
                Dim result As Object = cmd.ExecuteScalar()
                If result Is Nothing Then
                    Return False
                Else
                    ' A DBNull or non-Integer result makes DirectCast throw, and the Catch below
                    ' turns that into False.
                    id = DirectCast(result, Integer)
                    Return True
                End If
            Catch ex As Exception
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns -1 unless exactly one row is inserted and the follow-up lookup finds it. The sensor
    ''' number is formatted into the SQL as an integer; only the name is a parameter.
    ''' </summary>
    Public Shared Function InsertDevice(IPorAny As String, nr_czujnika As Integer) As Integer
        Dim sql As String = String.Format("insert into {0} (urzadzenie_ip,nr_czujnika) values (:urzadzenie_ip,{1})", tabelaUrzadzenia, nr_czujnika)
        InsertDevice = -1 'Nieudane dopisanie

        Using cmd As New NpgsqlCommand(sql, OpenConnection)
            cmd.Parameters.AddWithValue(":urzadzenie_ip", IPorAny)
            If cmd.ExecuteNonQuery = 1 Then 'Udane dopisanie
                ' The function's own return variable is passed ByRef, so the ID found by the
                ' lookup becomes the result.
                TryGetDeviceID(IPorAny, InsertDevice)
            End If
        End Using
    End Function
    ''' <summary>
    ''' Host "LAB" and sensor 3 give "LAB_3".
    ''' </summary>
    Private Shared Function BuildDeviceName(czujnik As Integer) As String
        Return String.Concat(MachineName, "_", czujnik)
    End Function

    ''' <summary>
    ''' Returns False when SetConnection was never called and swallows any error from opening.
    ''' </summary>
    Public Shared Function IsConnectable() As Boolean
        If Connection Is Nothing Then Return False
        Try
            OpenConnection()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike IsConnectable, this lets errors from opening reach the caller, and it throws when no
    ''' connection was set.
    ''' </summary>
    Public Shared Function ConnectWithExceptions() As Boolean
        If PostgreSQL.Connection Is Nothing Then
            Throw New NullReferenceException("Connection")
        Else
            OpenConnection()
            Return True
        End If
    End Function


    ''' <summary>
    ''' Expects Connection to be set; it opens the connection only when its state is not Open.
    ''' </summary>
    Private Shared Function OpenConnection() As NpgsqlConnection
        If Connection.State <> ConnectionState.Open Then
            Connection.Open()
        End If
        Return Connection
    End Function

End Class

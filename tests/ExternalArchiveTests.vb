Imports Npgsql
Imports IXNEBEX.Configuration
Imports IXNEBEX.ThermoHigroBarometers

''' <summary>
''' The external archive against the PostgreSQL server that .ci/run starts on this machine, with
''' the schema of src/PostgreSQL.sql, reached through the settings' defaults (host localhost).
''' </summary>
Public Class ExternalArchiveTests
    ''' <summary>The password that .ci/run gives the archive's role.</summary>
    Private Const Password As String = "ixnebex"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from fresh settings with the
    ''' archive password set and both tables emptied; the row counts and row lists asserted below
    ''' see only that test's rows. The measurement rows go first because they carry the
    ''' urzadzenia_id of a device row.
    ''' </summary>
    Public Sub New()
        ProgramState.Fresh()
        Globals.Config.ExternalArchive.Password = Password
        Query("DELETE FROM ixnebex.r_pomiary; DELETE FROM ixnebex.r_urzadzenia")
    End Sub

    ''' <summary>
    ''' Reads the archive settings at each call, so a test can change Password between two calls and
    ''' see the result change.
    ''' </summary>
    Private Shared Function Connect() As Boolean
        With Globals.Config.ExternalArchive
            Return PostgreSQL.SetConnection(.Host, .Database, .UserName, .Password)
        End With
    End Function

    ''' <summary>The rows that a query gives, each as its values.</summary>
    Private Shared Function Query(sql As String, ParamArray values() As Object) As List(Of Object())
        With Globals.Config.ExternalArchive
            ' Builds its own connection from the Password constant rather than the settings' one,
            ' so the checks keep working after a test puts a wrong password in the settings.
            Using connection As New NpgsqlConnection(String.Format("Server={0};User Id={1};Password={2};Database={3};", .Host, .UserName, Password, .Database))
                connection.Open()
                Using command As New NpgsqlCommand(sql, connection)
                    ' Each value becomes a parameter named by its position (@p0, @p1 …), matching
                    ' the names used in the SQL text.
                    For i = 0 To values.Length - 1
                        command.Parameters.AddWithValue("p" & i, values(i))
                    Next
                    Dim rows As New List(Of Object())
                    Using reader = command.ExecuteReader()
                        While reader.Read()
                            ' The upper bound is FieldCount - 1, so the array holds exactly one
                            ' slot per column for GetValues to fill.
                            Dim row(reader.FieldCount - 1) As Object
                            reader.GetValues(row)
                            rows.Add(row)
                        End While
                    End Using
                    Return rows
                End Using
            End Using
        End With
    End Function

    <Fact>
    Public Sub ConnectionNeedsTheRightPassword()
        Assert.True(Connect())
        ' The wrong password makes Connect return False without throwing, while
        ' ConnectWithExceptions reports the same failure as an exception.
        Globals.Config.ExternalArchive.Password = "wrong"
        Assert.False(Connect())
        Assert.ThrowsAny(Of Exception)(Function() PostgreSQL.ConnectWithExceptions())
    End Sub

    <Fact>
    Public Sub SensorIsMappedOnceAndAnUnmappedOneIsNotWritten()
        Assert.True(Connect())
        Assert.Equal(1, PostgreSQL.SetCzujniki(0))
        Dim id = PostgreSQL.Czujniki(0)
        Assert.Equal({New Object() {PostgreSQL.MachineName & "_0", 0}},
                     Query("SELECT urzadzenie_ip, nr_czujnika FROM ixnebex.r_urzadzenia WHERE urzadzenia_id = @p0", id))
        ' Mapping sensor 0 again returns the same id and adds no second row.
        Assert.Equal(1, PostgreSQL.SetCzujniki(0))
        Assert.Equal(id, PostgreSQL.Czujniki(0))
        Assert.Single(Query("SELECT 1 FROM ixnebex.r_urzadzenia"))
        Assert.True(PostgreSQL.CanInsert)

        ' Sensor 3 was never mapped, so nothing is written even though CanInsert is True.
        Assert.False(PostgreSQL.InsertPomiar(3, 45.1, 1013.2, 21.3, 12.5))
    End Sub

    <Fact>
    Public Sub ReadingFrameLandsInTheArchiveWhenItIsOn()
        Globals.Config.ExternalArchive.Enabled = True
        Dim device As New ThermoHigroBarometerRendatro()
        device.SetSensorsData(ProtocolTests.Response("4", "0", "12.5", "21.3", "45.1", "1013.2", "0"))
        ' The frame's fields 12.5, 21.3, 45.1 and 1013.2 come back in the reverse order of the
        ' selected columns.
        Assert.Equal({New Object() {PostgreSQL.MachineName & "_0", 45.1, 1013.2, 21.3, 12.5}},
                     Query("SELECT u.urzadzenie_ip, p.wilgotnosc, p.cisnienie, p.temperatura_powietrza, p.temperatura_wody " &
                           "FROM ixnebex.r_pomiary p JOIN ixnebex.r_urzadzenia u ON u.urzadzenia_id = p.urzadzenia_id"))
    End Sub
End Class

' Stand-in for System.Data.OleDb with the Jet provider (a Windows DLL; Mono's OleDb throws
' "OleDb is not implemented"). Compiled into the program, so these types win over System.Data's.
' Each .mdb file is an SQLite database, opened through Mono.Data.Sqlite, which runs the given SQL;
' ? placeholders take the parameters in the order they were added.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>Takes the Data Source of the connection string; the path may use backslashes.</summary>
        Public Sub New(connectionString As String)
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim file = CStr(builder("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & file & ";Version=3;FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Dim parameter As New OleDbParameter With {.OleDbType = type}
            Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter In Parameters
                Dim type = If(parameter.OleDbType = OleDbType.Date, DbType.DateTime, If(parameter.OleDbType = OleDbType.Double, DbType.Double, DbType.Int32))
                command.Parameters.Add(New SqliteParameter(type, parameter.Value))
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly _select As OleDbCommand

        Public Sub New(selectCommandText As String, connection As OleDbConnection)
            _select = New OleDbCommand(selectCommandText, connection)
        End Sub

        ''' <summary>Opens the connection for the query when it is closed, as a data adapter does.</summary>
        Public Function Fill(table As DataTable) As Integer
            Using command = _select.ToSqlite(), adapter As New SqliteDataAdapter(command)
                Return adapter.Fill(table)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

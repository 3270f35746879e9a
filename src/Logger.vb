' Writes timestamped log lines to a file from one dedicated thread. WriteEntry and WriteException
' format a line and enqueue it under lockObj. The thread started by the constructor polls the
' queue every millisecond and appends one line per pass through WriteCore. Before appending,
' WriteCore moves the current file to the archive name once it exceeds MaxFileSize. The
' ProcessExit handler clears m_writable, which ends the polling loop.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Threading
Imports IXNEBEX.Configuration

Public Class Logger

#Region "Inner enums"

    Public Enum EntryEventType
        Critical = 1
        [Error] = 2
        Warning = 4
        Information = 8
        Verbose = 16
        Start = 256
        [Stop] = 512
        Suspend = 1024
        [Resume] = 2048
        Transfer = 4096
    End Enum

#End Region

#Region "Constants & Private members"

    ''' <summary>
    ''' 50,000,000 bytes.
    ''' </summary>
    Const DefaultMaxFileSize As UInteger = 50 * 1000 * 1000

    Private m_maxFileSize As UInteger = DefaultMaxFileSize
    Private m_minFileSize As UInteger = 1000

    Private m_currentFileLog As String = Path.Combine(Application.StartupPath, "Log_Current.log")
    Private m_archiveFileLog As String = Path.Combine(Application.StartupPath, "Log_Archive.log")

    ''' <summary>
    ''' Holds 1 while the writer runs; it is an Integer so it can go through Thread.VolatileRead and
    ''' VolatileWrite across threads.
    ''' </summary>
    Private m_writable As Integer = 1

    Private lockObj As New Object

    ''' <summary>
    ''' Filled by callers and drained by the writer thread; both sides take lockObj.
    ''' </summary>
    Private q As New Queue(Of String)

#End Region

#Region "Properties"

    Public Property MaxFileSize As UInteger
        Get
            Return m_maxFileSize
        End Get

        Set(ByVal value As UInteger)
            ' Values under m_minFileSize are raised to it, so 500 becomes 1000.
            If value < m_minFileSize Then
                value = m_minFileSize
            End If

            m_maxFileSize = value
        End Set
    End Property

    Public ReadOnly Property CurrentFileLog As String
        Get
            Return m_currentFileLog
        End Get
    End Property

    Public ReadOnly Property ArchiveFileLog As String
        Get
            Return m_archiveFileLog
        End Get
    End Property

#End Region

#Region "Public methods"
    '
    '       Constructor
    '
    Public Sub New()

        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf CloseOnProcessExit

        Dim td As New Thread(AddressOf WritingThread)
        ' A foreground thread; its loop ends once m_writable is cleared.
        td.IsBackground = False

        td.Start()
    End Sub
    '
    '       Write message to log-file
    '
    Public Sub WriteEntry(ByVal message As String, Optional ByVal severity As EntryEventType = EntryEventType.Information, Optional ByVal additionalInfo As String = Nothing)
        ' Invariant format with milliseconds and a trailing space, so the padded severity follows
        ' directly.
        Dim sb As New StringBuilder(DateTime.Now.ToString("yyyy.MM.dd HH:mm:ss.fff ", System.Globalization.DateTimeFormatInfo.InvariantInfo))

        sb.Append(EntryEventTypeToString(severity))

        If (Not String.IsNullOrEmpty(message)) Then
            sb.Append(" ")
            sb.Append(message)
        End If

        If (Not String.IsNullOrEmpty(additionalInfo)) Then
            sb.Append(" ")
            sb.Append(additionalInfo)
        End If

        SyncLock lockObj
            q.Enqueue(sb.ToString())
        End SyncLock
    End Sub
    '
    '       Write exception
    '
    Public Sub WriteException(ByVal ex As Exception, Optional ByVal severity As EntryEventType = EntryEventType.Error, Optional ByVal additionalInfo As String = Nothing)
        If ex Is Nothing Then
            Throw New ArgumentNullException("ex")
        End If

        ' ex.ToString includes the stack trace and any inner exceptions.
        WriteEntry(ex.ToString(), severity, additionalInfo)
    End Sub

#End Region

#Region "Private methods"
    '
    '           Writing
    '
    Private Sub WritingThread()
        Do While (Thread.VolatileRead(m_writable) = 1)
            ' Sleeping on each pass keeps the idle loop from spinning; one entry is written per
            ' pass.
            Thread.Sleep(1)
            If (q.Count = 0) Then
                Continue Do
            End If
            Dim s As String

            SyncLock lockObj
                s = q.Dequeue()
            End SyncLock

            WriteCore(s)
        Loop
        Debug.Print(m_writable)
    End Sub

    Private Sub WriteCore(ByVal entry As String)

        ' The size check comes before the append, so the file may exceed MaxFileSize by one entry
        ' before it is rotated.
        If (File.Exists(m_currentFileLog)) AndAlso (New FileInfo(m_currentFileLog).Length > m_maxFileSize) Then
            If (File.Exists(m_archiveFileLog)) Then
                Try
                    File.Delete(m_archiveFileLog)
                Catch ex As Exception
                End Try
            End If

            ' If the move fails, the entry below is still appended to the oversized current file.
            Try
                File.Move(m_currentFileLog, m_archiveFileLog)
                File.Delete(m_currentFileLog)
            Catch ex As Exception
                'log is corrupted probably... LOOSE IT
            End Try
        End If

        ' AppendText creates the file if needed; closing after each entry means no handle stays
        ' open between writes.
        Dim w As StreamWriter = System.IO.File.AppendText(m_currentFileLog)
        w.WriteLine(entry)
        w.Close()
    End Sub
    '
    '           Report closed when unexpected shutdown
    '
    <Security.SecuritySafeCritical()> _
    Private Sub CloseOnProcessExit(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler AppDomain.CurrentDomain.ProcessExit, AddressOf CloseOnProcessExit
        ' The writer loop sees 0 at its next check and returns.
        Thread.VolatileWrite(m_writable, 0)
    End Sub
    '
    '           Return type string
    '
    Private Function EntryEventTypeToString(ByVal entryEventType As EntryEventType) As String
        ' Pads to 11 characters so messages line up; Information, the longest name, is exactly 11,
        ' so none is cut.
        Return LSet(entryEventType.ToString, 11)
    End Function

#End Region


End Class

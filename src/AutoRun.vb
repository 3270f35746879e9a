Imports Microsoft.Win32

''' <summary>
''' The autorun setting of the configuration dialog: Program.AutoRun, with a missing Run key
''' (as in a fresh Mono registry) read as off and created before it is written.
''' </summary>
Public Class AutoRun
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    Public Property State As Boolean
        Get
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(RunKey, False)
                If key Is Nothing Then Return False
            End Using
            Return Program.AutoRun
        End Get
        Set(ByVal value As Boolean)
            Registry.LocalMachine.CreateSubKey(RunKey).Close()
            Program.AutoRun = value
        End Set
    End Property
End Class

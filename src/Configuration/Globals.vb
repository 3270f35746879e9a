Imports IXNEBEX.ThermoHigroBarometers

Namespace Configuration

''' <summary>
''' What the whole program shares: the settings, the language and the device worker.
''' </summary>
Public NotInheritable Class Globals
    Public Shared Config As Config
    Public Shared Lang As Translation
    Private Shared _IXNEBEXWorker As ThermoHigroBarometerWorker

    Public Shared ReadOnly Property LANGUAGE_PATH As String
        Get
            Return Application.StartupPath & "\Languages"
        End Get
    End Property

    ''' <summary>
    ''' Built from Config.IXNEBEX when first used, so the settings that Main overrides apply.
    ''' </summary>
    Public Shared ReadOnly Property IXNEBEXWorker As ThermoHigroBarometerWorker
        Get
            If _IXNEBEXWorker Is Nothing Then _IXNEBEXWorker = New ThermoHigroBarometerWorker(Config.IXNEBEX)
            Return _IXNEBEXWorker
        End Get
    End Property

    ''' <summary>Reads the settings file; a missing or unreadable one gives the defaults.</summary>
    Public Shared Sub LoadConfig(ByVal fileName As String)
        Config = Global.IXNEBEX.Configuration.Config.CreateInstance(fileName)
        If Config Is Nothing Then
            Config = New Config
            Config.ParserFileName = fileName
        End If
    End Sub
End Class

End Namespace

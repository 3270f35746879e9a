''' <summary>
''' Relays sent and received text to subscribers: each On method raises its matching event.
''' </summary>
Module DebugSupport
    Public Event Wyslany(ByVal txt As String)
    Public Event Odebrany(ByVal txt As String)

    Public Sub OnWyslany(ByVal txt As String)
        RaiseEvent Wyslany(txt)
    End Sub

    Public Sub OnOdebrany(ByVal txt As String)
        RaiseEvent Odebrany(txt)
    End Sub
End Module

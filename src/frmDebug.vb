''' <summary>
''' Lists each frame that DebugSupport reports as sent (Wyslany) or received (Odebrany).
''' </summary>
Public Class frmDebug
    Inherits Form
    Friend ReadOnly lstFrames As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9),
                                                     .HorizontalScrollbar = True, .IntegralHeight = False}

    Public Sub New()
        Text = "Debug"
        ClientSize = New Size(560, 320)
        Controls.Add(lstFrames)
        AddHandler DebugSupport.Wyslany, AddressOf AddFrame
        AddHandler DebugSupport.Odebrany, AddressOf AddFrame
    End Sub

    ''' <summary>
    ''' Frames come from the serial port's thread, so the list is filled on the UI thread. The
    ''' newest frame goes on top, so the list never scrolls (under Mono, scrolling while another
    ''' window runs its own UI thread, as the live chart does, can hang).
    ''' </summary>
    Private Sub AddFrame(ByVal txt As String)
        If Not IsHandleCreated OrElse IsDisposed Then Return
        BeginInvoke(New Action(Sub() lstFrames.Items.Insert(0, String.Format("{0:HH:mm:ss.fff} {1}", Now, txt.TrimEnd()))))
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        RemoveHandler DebugSupport.Wyslany, AddressOf AddFrame
        RemoveHandler DebugSupport.Odebrany, AddressOf AddFrame
        MyBase.OnFormClosed(e)
    End Sub
End Class

''' <summary>
''' Answers the next modal window that opens on the test's thread, from inside its own message
''' loop: types into its text box when asked to, then clicks its button with the given text.
''' </summary>
Public NotInheritable Class Dialogs
    ''' <summary>The texts that the answered window showed, one string a window.</summary>
    Public Shared ReadOnly Shown As New List(Of String)

    Public Shared Sub Answer(button As String, Optional typed As String = Nothing)
        Dim known = Application.OpenForms.Cast(Of Form)().ToList()
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso Not known.Contains(f))
                If dialog Is Nothing Then Return
                timer.Dispose()
                Dim controls = Descendants(dialog).ToList()
                Shown.Add(dialog.Text & ": " & String.Join(" ", controls.Select(Function(c) c.Text)))
                If typed IsNot Nothing Then controls.OfType(Of TextBox)().First().Text = typed
                controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
    End Sub

    Private Shared Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>Lets the windows handle what is queued until the condition holds (at most 10 s).</summary>
    Public Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Class

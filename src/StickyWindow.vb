''' <summary>
''' Makes a form stick to the screen's edges: moved to within SnapDistance of an edge of its
''' screen's working area, it is put against that edge.
''' </summary>
Public Class StickyWindow
    Public Const SnapDistance As Integer = 20
    Private ReadOnly _form As Form

    Public Sub New(ByVal form As Form)
        _form = form
        AddHandler form.LocationChanged, AddressOf Snap
    End Sub

    Private Sub Snap(ByVal sender As Object, ByVal e As EventArgs)
        Dim area As Rectangle = Screen.FromControl(_form).WorkingArea
        Dim place As Point = _form.Location
        If Math.Abs(place.X - area.Left) < SnapDistance Then place.X = area.Left
        If Math.Abs(area.Right - (place.X + _form.Width)) < SnapDistance Then place.X = area.Right - _form.Width
        If Math.Abs(place.Y - area.Top) < SnapDistance Then place.Y = area.Top
        If Math.Abs(area.Bottom - (place.Y + _form.Height)) < SnapDistance Then place.Y = area.Bottom - _form.Height
        If place <> _form.Location Then _form.Location = place
    End Sub
End Class

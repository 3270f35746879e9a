''' <summary>
''' The program's title and version, shown while it starts and from the About menu item.
''' </summary>
Public Class SplashScreen1
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        TopMost = True
        ' The title label takes the top 60 of the 110 pixels, and the version label fills the
        ' remaining 50.
        ClientSize = New Size(320, 110)
        BackColor = Color.FromArgb(32, 32, 32)
        Text = My.Application.Info.Title
        Dim title As New Label With {.Text = My.Application.Info.Title, .ForeColor = Color.LightBlue, .Dock = DockStyle.Top, .Height = 60,
                                     .Font = New Font("Arial", 20, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
        Dim version As New Label With {.Text = My.Application.Info.Version.ToString(),
                                       .ForeColor = Color.Khaki, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Controls.Add(version)
        ' The title is added last so it is docked first and keeps the top strip; if the order were
        ' swapped, the fill label would cover the whole client area.
        Controls.Add(title)
    End Sub
End Class

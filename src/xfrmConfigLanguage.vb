' Fills a combo with the .lng file names found in the language folder, preselects the configured
' file, and saves the chosen name to the configuration before asking for a restart.
Imports IXNEBEX.Configuration

Public Class xfrmConfigLanguage
    ''' <summary>
    ''' Stays False while Load fills and preselects the combo, so a SelectedIndexChanged raised
    ''' there does not enable Save.
    ''' </summary>
    Dim zmiana As Boolean = False
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub xfrmConfigLanguage_Load(sender As Object, e As EventArgs) Handles Me.Load
        Globals.Lang.Translate(Me)
        zmiana = False
        cmdSave.Enabled = False
        Dim lang() As String = System.IO.Directory.GetFiles(Configuration.Globals.LANGUAGE_PATH, "*.lng")
        cmbLanguages.Properties.Items.Clear()
        For Each language As String In lang
            cmbLanguages.Properties.Items.Add(IO.Path.GetFileName(language))
        Next
        ' The configured name is shown only when at least one language file exists.
        If lang.Length > 0 Then
            cmbLanguages.Text = Globals.Config.LanguageFileName
        End If
        zmiana = True
    End Sub


    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Globals.Config.LanguageFileName = CStr(cmbLanguages.SelectedItem)
        Globals.Config.Save("")
        Program.SetCulture()
        DevExpress.XtraEditors.XtraMessageBox.Show(Globals.Lang.GetText(Translation.msg.MSG_Please_restart_program_to_take_effect), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.Close()
    End Sub

    Private Sub cmbLanguages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLanguages.SelectedIndexChanged
        ' Save is enabled only by selection changes made after loading has finished.
        If zmiana Then cmdSave.Enabled = True
    End Sub


End Class

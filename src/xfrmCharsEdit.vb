''' <summary>
''' Lets the user build a string as a list of character codes, then hands it back in RetStrVal.
''' SetCurrent fills the left list with one entry per code from 0 to 255, each stored in Coll under
''' its display text. It also fills the right list with the characters of the current string. Add
''' copies the selected left entry to the right list and Delete removes the selected right entry.
''' Save turns each right-hand text back into its character through Coll, then closes the form.
''' </summary>
Public Class xfrmCharsEdit

    Private Coll As New Specialized.OrderedDictionary
    Private CollInt As New Specialized.OrderedDictionary

    Private Class MyItem
        Public ReadOnly ASCII As String = ""
        Public ReadOnly DecimalVal As Integer = 0
        Public Idx As Integer = 0

        Sub New(ByVal Int As Integer)
            DecimalVal = Int
            ASCII = Chr(Int)
        End Sub

        ''' <summary>
        ''' The text doubles as the Coll key, so it must stay unique per code, e.g. 65 gives "Dec:
        ''' 065 Text: A".
        ''' </summary>
        Public Property Text() As String
            Get
                Return String.Format("Dec: {0:000} Text: {1}", DecimalVal, ASCII)
            End Get
            Set(ByVal value As String)

            End Set
        End Property
    End Class

    Public RetStrVal As String

    ''' <summary>
    ''' LoadList must run before RetStrVal is shown, and only once per form, since Coll.Add throws
    ''' on a duplicate key.
    ''' </summary>
    Sub SetCurrent(ByVal strVal As String)
        LoadList()
        RetStrVal = strVal
        FillToList()
    End Sub

    Sub FillToList()
        Dim c As Char
        Dim iVal As Integer
        Dim itm As MyItem

        For Each c In RetStrVal.ToCharArray
            iVal = Asc(c)
            itm = New MyItem(iVal)
            ListBoxControl2.Items.Add(itm.Text)
        Next

    End Sub

    Sub LoadList()
        Dim i As Integer = 0
        For i = 0 To 255
            Dim itm As New MyItem(i)
            itm.Idx = ListBoxControl1.Items.Add(itm.Text)
            Coll.Add(itm.Text, itm)
        Next
    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxControl1.SelectedIndexChanged
        cmdAdd.Enabled = True
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAdd.Click
        ' The integer index works because Coll was filled in the same order as ListBoxControl1.
        Dim oMyItem As MyItem = Coll(ListBoxControl1.SelectedIndex)
        ListBoxControl2.Items.Add(oMyItem.Text)
    End Sub

    Private Sub cmdDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDel.Click
        ListBoxControl2.Items.RemoveAt(ListBoxControl2.SelectedIndex)
    End Sub

    Private Sub ListBoxControl2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxControl2.SelectedIndexChanged
        cmdDel.Enabled = (ListBoxControl2.Items.Count <> 0)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' Cleared first so that an empty right list returns an empty string.
        RetStrVal = ""
        For Each s As String In ListBoxControl2.Items
            Dim itm As MyItem = Me.Coll(s)
            RetStrVal &= itm.ASCII
        Next
        Me.Close()
    End Sub

    Private Sub xfrmCharsEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Configuration.Globals.Lang.Translate(Me)
    End Sub
End Class

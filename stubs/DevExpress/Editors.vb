' Stand-in for DevExpress XtraEditors (not available here): each editor is a thin working
' WinForms control, so that values, items, selections and events that the program reads or
' handles work for real.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Right
        Left
        Combo
        Delete
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum StringId
        OK
        Cancel
        XtraMessageBoxOkButtonText
        XtraMessageBoxCancelButtonText
        XtraMessageBoxYesButtonText
        XtraMessageBoxNoButtonText
        XtraMessageBoxAbortButtonText
        XtraMessageBoxRetryButtonText
        XtraMessageBoxIgnoreButtonText
        LookUpEditValueIsNull
        NavigatorTextStringFormat
    End Enum

    ''' <summary>
    ''' Texts of the editors. Active is the one in use; the base gives the English texts.
    ''' </summary>
    Public Class Localizer
        Public Shared Property Active As Localizer = New Localizer

        Public Overridable Function GetLocalizedString(id As StringId) As String
            Select Case id
                Case StringId.OK, StringId.XtraMessageBoxOkButtonText : Return "OK"
                Case StringId.Cancel, StringId.XtraMessageBoxCancelButtonText : Return "Cancel"
                Case StringId.XtraMessageBoxYesButtonText : Return "Yes"
                Case StringId.XtraMessageBoxNoButtonText : Return "No"
                Case StringId.XtraMessageBoxAbortButtonText : Return "Abort"
                Case StringId.XtraMessageBoxRetryButtonText : Return "Retry"
                Case StringId.XtraMessageBoxIgnoreButtonText : Return "Ignore"
                Case StringId.LookUpEditValueIsNull : Return "[EditValue is null]"
                Case StringId.NavigatorTextStringFormat : Return "Record {0} of {1}"
            End Select
            Return ""
        End Function
    End Class

    Public Class EditorButton
        Private _kind As ButtonPredefines
        Public Event KindChanged As EventHandler
        Public Property Caption As String = ""
        Public Property ToolTip As String = ""

        Public Sub New(kind As ButtonPredefines)
            _kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
            Get
                Return _kind
            End Get
            Set(value As ButtonPredefines)
                _kind = value
                RaiseEvent KindChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ImageComboBoxItem
        ''' <summary>
        ''' All three arguments are dropped here, so the item keeps no description, value or image
        ''' index, unlike the DevExpress item, which exposes them.
        ''' </summary>
        Public Sub New(description As String, value As Object, imageIndex As Integer)
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property Caption As String
    End Class

    ''' <summary>The items of a ComboBoxEdit: they are its ComboBox's own items.</summary>
    Public Class ComboBoxItemCollection
        Implements IEnumerable
        Private ReadOnly _items As ComboBox.ObjectCollection

        Public Sub New(items As ComboBox.ObjectCollection)
            _items = items
        End Sub

        Public Function Add(item As Object) As Integer
            Return _items.Add(item)
        End Function

        Public Sub AddRange(items As IEnumerable)
            For Each value In items
                _items.Add(value)
            Next
        End Sub

        Public Sub Clear()
            _items.Clear()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        Numeric
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>
    ''' Editor settings, shared by every editor's Properties. Between BeginInit and EndInit (the
    ''' designer's initialisation) the editor raises no change events.
    ''' </summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _initialising As Integer

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _initialising > 0
            End Get
        End Property

        ''' <summary>
        ''' No editor here applies this appearance to itself, so a font or colour set on
        ''' Properties.Appearance leaves the control unchanged, unlike DevExpress, where the editor
        ''' takes those values.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property BorderStyle As BorderStyles
        Public Property AllowFocused As Boolean = True
        Public Property NullText As String = ""
        Public Property Name As String
        Public Overridable Property [ReadOnly] As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initialising += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initialising -= 1
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private ReadOnly _owner As TextBox

        Public Sub New(owner As TextBox)
            _owner = owner
        End Sub

        ''' <summary>
        ''' The mask is only stored here and never checks typed input, so any text can be entered,
        ''' unlike DevExpress, where the mask restricts and formats the input.
        ''' </summary>
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public ReadOnly Property Buttons As New ItemList(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles

        Public Property PasswordChar As Char
            Get
                Return _owner.PasswordChar
            End Get
            Set(value As Char)
                _owner.PasswordChar = value
            End Set
        End Property

        Public Overrides Property [ReadOnly] As Boolean
            Get
                Return _owner.ReadOnly
            End Get
            Set(value As Boolean)
                _owner.ReadOnly = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Private ReadOnly _owner As ComboBox

        Public Sub New(owner As ComboBox)
            _owner = owner
            Items = New ComboBoxItemCollection(owner.Items)
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection
        Public ReadOnly Property Buttons As New ItemList(Of EditorButton)

        Public Property Sorted As Boolean
            Get
                Return _owner.Sorted
            End Get
            Set(value As Boolean)
                _owner.Sorted = value
            End Set
        End Property

        ''' <summary>Only the Standard style lets the user type; the others pick from the list.</summary>
        Public Property TextEditStyle As TextEditStyles
            Get
                ' HideTextEditor is stored as DropDownList and so reads back as DisableTextEditor;
                ' DevExpress keeps the value that was set and hides the text box for
                ' HideTextEditor.
                Return If(_owner.DropDownStyle = ComboBoxStyle.DropDown, TextEditStyles.Standard, TextEditStyles.DisableTextEditor)
            End Get
            Set(value As TextEditStyles)
                _owner.DropDownStyle = If(value = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            End Set
        End Property

        Public Overrides Property [ReadOnly] As Boolean
            Get
                ' Read-only is mapped to Enabled here, so a read-only combo box cannot be focused
                ' and is drawn greyed, whereas a read-only DevExpress editor stays focusable and
                ' is not disabled.
                Return Not _owner.Enabled
            End Get
            Set(value As Boolean)
                _owner.Enabled = Not value
            End Set
        End Property
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New ItemList(Of EditorButton)
        Public ReadOnly Property Items As New ItemList(Of ImageComboBoxItem)
        Public Property SmallImages As Object
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private ReadOnly _owner As CheckBox

        Public Sub New(owner As CheckBox)
            _owner = owner
        End Sub

        Public Property Caption As String
            Get
                Return _owner.Text
            End Get
            Set(value As String)
                _owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        ''' <summary>
        ''' Stored only: the image is placed by the PictureBox's SizeMode (top left in Normal mode),
        ''' not by this alignment as in DevExpress.
        ''' </summary>
        Public Property PictureAlignment As ContentAlignment
    End Class

    Public Class RepositoryItemRange
        Inherits RepositoryItem
        Private ReadOnly _setRange As Action(Of Integer, Integer)
        Private _minimum As Integer, _maximum As Integer = 100

        Public Sub New(setRange As Action(Of Integer, Integer))
            _setRange = setRange
        End Sub

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                _minimum = value
                _setRange(_minimum, Math.Max(_minimum, _maximum))
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                _setRange(Math.Min(_minimum, _maximum), _maximum)
            End Set
        End Property
    End Class

    Public Class PersistentRepository
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Items As New ItemList(Of RepositoryItem)
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        MiddleCenter
        MiddleLeft
    End Enum

    Public Enum ImageAlignToText
        LeftTop
    End Enum

    Public Enum LabelAutoSizeMode
        None
    End Enum

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    ''' <summary>
    ''' A message dialog whose button texts come from Localizer.Active; it returns the button
    ''' clicked.
    ''' </summary>
    Public NotInheritable Class XtraMessageBox
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return Show(text, caption, MessageBoxButtons.OK, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Show(text, caption, buttons, MessageBoxIcon.None)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Dim results As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : results = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : results = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : results = {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
                Case Else : results = {DialogResult.OK}
            End Select
            ' The icon argument is ignored, so the dialog shows no icon, unlike XtraMessageBox,
            ' which shows the requested icon beside the text.
            Using dialog As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                           .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .TopMost = True, .AutoSize = True,
                                           .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(12)}
                Dim panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
                panel.Controls.Add(New Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(500, 0), .Margin = New Padding(0, 0, 0, 12)})
                Dim row As New FlowLayoutPanel With {.AutoSize = True}
                For Each result In results
                    Dim button As New Button With {.Text = ButtonText(result), .DialogResult = result, .AutoSize = True}
                    row.Controls.Add(button)
                    If result = results(results.Length - 1) Then dialog.CancelButton = button
                Next
                dialog.AcceptButton = CType(row.Controls(0), Button)
                panel.Controls.Add(row)
                dialog.Controls.Add(panel)
                Return dialog.ShowDialog()
            End Using
        End Function

        Private Shared Function ButtonText(result As DialogResult) As String
            Dim id As StringId
            Select Case result
                Case DialogResult.Cancel : id = StringId.XtraMessageBoxCancelButtonText
                Case DialogResult.Yes : id = StringId.XtraMessageBoxYesButtonText
                Case DialogResult.No : id = StringId.XtraMessageBoxNoButtonText
                Case DialogResult.Abort : id = StringId.XtraMessageBoxAbortButtonText
                Case DialogResult.Retry : id = StringId.XtraMessageBoxRetryButtonText
                Case DialogResult.Ignore : id = StringId.XtraMessageBoxIgnoreButtonText
                Case Else : id = StringId.XtraMessageBoxOkButtonText
            End Select
            Return Localizer.Active.GetLocalizedString(id)
        End Function
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Shadows Property BorderStyle As BorderStyles
        Public Property ImageAlignToText As ImageAlignToText
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        ''' <summary>
        ''' Far alignment puts the text on the right, and a disabled label keeps its colours, as
        ''' the designer's value labels need. Text larger than the label (the designer's fonts may
        ''' be missing here) is drawn smaller, so that it fits.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim size = e.Graphics.MeasureString(Text, Font)
            Dim scale = Math.Min(1, Math.Min(Height / size.Height, Width / Math.Max(size.Width, 1)))
            Using drawn As New Font(Font.FontFamily, Math.Max(1, Font.Size * scale), Font.Style, Font.Unit),
                  format As New StringFormat(StringFormatFlags.NoWrap), brush As New SolidBrush(ForeColor)
                If Appearance.TextOptions.HAlignment = HorzAlignment.Far Then format.Alignment = StringAlignment.Far
                If Appearance.TextOptions.HAlignment = HorzAlignment.Center Then format.Alignment = StringAlignment.Center
                e.Graphics.DrawString(Text, drawn, brush, ClientRectangle, format)
            End Using
        End Sub

        ''' <summary>A transparent label shows its parent's background picture behind it.</summary>
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If BackColor.A < 255 AndAlso Parent IsNot Nothing AndAlso Parent.BackgroundImage IsNot Nothing Then
                e.Graphics.DrawImage(Parent.BackgroundImage, -Left, -Top)
            Else
                MyBase.OnPaintBackground(e)
            End If
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            BackColor = SystemColors.Control
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property ImageLocation As ImageLocation
            Get
                Return If(ImageAlign = ContentAlignment.MiddleCenter, ImageLocation.MiddleCenter, ImageLocation.MiddleLeft)
            End Get
            Set(value As ImageLocation)
                ImageAlign = If(value = ImageLocation.MiddleCenter, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft)
            End Set
        End Property

        Public Property AllowFocus As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A button whose right-hand arrow opens DropDownControl; a click elsewhere is a plain Click.
    ''' </summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Private Const ArrowWidth As Integer = 14
        Private _onArrow As Boolean

        Public Property DropDownControl As XtraBars.PopupMenu

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _onArrow = DropDownControl IsNot Nothing AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _onArrow Then
                _onArrow = False
                DropDownControl.ShowPopup(PointToScreen(New Point(0, Height)))
                Return
            End If
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            Dim x = Width - ArrowWidth
            pevent.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 4)
            Dim mid = Height \ 2
            pevent.Graphics.FillPolygon(Brushes.Black, {New Point(x + 3, mid - 2), New Point(x + 11, mid - 2), New Point(x + 7, mid + 2)})
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
        Public Property StyleController As Object
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = CBool(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class CheckButton
        Inherits CheckBox

        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
        End Sub

        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
        Public Property StyleController As Object
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                ' Always gives the current text, so a number or date set through EditValue comes
                ' back as a string, whereas a DevExpress TextEdit gives back the object that was
                ' set.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A text box with its first editor button at the right; a click on the button raises
    ''' ButtonClick, and the button shows its Kind.
    ''' </summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _button As New GlyphButton With {.Dock = DockStyle.Right, .Width = 22, .TabStop = False, .BackColor = SystemColors.Control}
        Private _shown As EditorButton

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Controls.Add(_button)
            AddHandler _button.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(_shown))
            AddHandler Properties.Buttons.CollectionChanged, Sub() ShowButton()
        End Sub

        Private Sub ShowButton()
            If _shown IsNot Nothing Then RemoveHandler _shown.KindChanged, AddressOf KindChanged
            ' Only the first editor button is shown here, unlike DevExpress, where every button in
            ' Properties.Buttons appears in the editor.
            _shown = If(Properties.Buttons.Count > 0, Properties.Buttons(0), Nothing)
            If _shown IsNot Nothing Then AddHandler _shown.KindChanged, AddressOf KindChanged
            KindChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A button small enough to sit in the text box, which still shows its text.</summary>
        Private Class GlyphButton
            Inherits Button

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End Sub
        End Class

        Private Sub KindChanged(sender As Object, e As EventArgs)
            _button.Visible = _shown IsNot Nothing
            If _shown Is Nothing Then Return
            Select Case _shown.Kind
                Case ButtonPredefines.Left : _button.Text = "<"
                Case ButtonPredefines.Right : _button.Text = ">"
                Case ButtonPredefines.Delete : _button.Text = "X"
                ' Combo and other kinds show the button's Caption, which is empty by default,
                ' where DevExpress draws the glyph of the kind, such as a drop-down arrow for
                ' Combo.
                Case Else : _button.Text = _shown.Caption
            End Select
        End Sub
    End Class

    ''' <summary>
    ''' Here this is a plain text box with no spin buttons and no numeric Value, unlike the
    ''' DevExpress SpinEdit.
    ''' </summary>
    Public Class SpinEdit
        Inherits TextEdit
    End Class

    ''' <summary>
    ''' Here this is a plain text box with no calendar drop-down and no DateTime value, unlike the
    ''' DevExpress DateEdit.
    ''' </summary>
    Public Class DateEdit
        Inherits TextEdit
    End Class

    ''' <summary>
    ''' TextBox.Multiline is false by default, so this shows a single line unless Multiline is set,
    ''' whereas a DevExpress MemoEdit is multi-line.
    ''' </summary>
    Public Class MemoEdit
        Inherits TextEdit
    End Class

    Public Class LookUpEdit
        Inherits TextEdit

        ''' <summary>
        ''' This shadowing Properties is not wired to the text box, so its settings have no effect,
        ''' and there is no drop-down list, so Columns are never shown.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As New RepositoryItemLookUpEdit
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New ItemList(Of EditorButton)
        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
        Public Property StyleController As Object
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return If(SelectedItem, Text)
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                Image = TryCast(value, Image)
            End Set
        End Property
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property CaptionLocation As Locations
        Public Property ShowCaption As Boolean = True

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' With ShowCaption off nothing of the group box is painted, neither caption nor frame,
            ' while a DevExpress GroupControl still draws its frame; Appearance and
            ' AppearanceCaption are not applied here.
            If ShowCaption Then MyBase.OnPaint(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A Panel has no border by default, unlike a DevExpress PanelControl, which draws a border by
    ''' default.
    ''' </summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Properties = New RepositoryItemRange(Sub(min, max)
                                                     Minimum = min
                                                     Maximum = max
                                                 End Sub)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRange
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(value As Integer)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

    ''' <summary>A track bar whose EditValue is its Value; EditValueChanged follows each change.</summary>
    Public Class TrackBarControl
        Inherits TrackBar

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            BackColor = SystemColors.Control
            Properties = New RepositoryItemRange(Sub(min, max) SetRange(min, max))
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRange
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CInt(value)
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                ' A value outside the current range widens it, as the designer sets the value first.
                If value < Minimum OrElse value > Maximum Then SetRange(Math.Min(value, Minimum), Math.Max(value, Maximum))
                MyBase.Value = value
            End Set
        End Property

        ' Mono's TrackBar raises ValueChanged without calling OnValueChanged.
        Private Sub RaiseEditValueChanged(sender As Object, e As EventArgs) Handles MyBase.ValueChanged
            If Not Properties.IsLoading Then RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' An empty control here, showing no navigation buttons and no record text, so TextStringFormat
    ''' has no effect, unlike the DevExpress DataNavigator.
    ''' </summary>
    Public Class DataNavigator
        Inherits Control

        Public Property TextStringFormat As String = ""
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As SuperToolTip
    End Class
End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class ConditionValidationRule
        Public Property ErrorText As String = ""
    End Class

    ''' <summary>
    ''' Rules are only kept in the dictionary: nothing here validates a control or shows ErrorText,
    ''' which a DXValidationProvider does when validation runs.
    ''' </summary>
    Public Class DXValidationProvider
        Inherits Component
        Private ReadOnly _rules As New Dictionary(Of Control, ConditionValidationRule)

        Public Function GetValidationRule(control As Control) As ConditionValidationRule
            Dim rule As ConditionValidationRule = Nothing
            _rules.TryGetValue(control, rule)
            Return rule
        End Function

        Public Sub SetValidationRule(control As Control, rule As ConditionValidationRule)
            _rules(control) = rule
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress XtraGrid (not available here): the grid control shows its main view's
' columns in a WinForms DataGridView bound to DataSource and DataMember.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' Imitates the XtraGrid grid control, its grid view and its columns on a WinForms
    ''' DataGridView. Columns added to the main view are added once to the inner grid. The view's
    ''' list of visible columns sets each column's Visible flag and its display order.
    ''' </summary>
    Public Class GridLevelNode
        Public Property RelationName As String
    End Class

    Public Class GridLevelTree
        Public ReadOnly Property Nodes As New ItemList(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        ''' <summary>
        ''' This stub ignores the arguments, so no summary is computed or shown, whereas the
        ''' XtraGrid constructor sets the item's summary type, field name and display format.
        ''' </summary>
        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
        End Sub
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridControlNavigator
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
    End Class

    Public Class GridControl
        Inherits Panel
        Implements ISupportInitialize
        Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
                                                        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
        Private _mainView As Views.Grid.GridView

        Public Sub New()
            Controls.Add(Grid)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property LevelTree As New GridLevelTree
        Public ReadOnly Property ViewCollection As New ItemList(Of Views.Base.BaseView)
        Public ReadOnly Property Views As ItemList(Of Views.Base.BaseView)
            Get
                Return ViewCollection
            End Get
        End Property
        Public Property ExternalRepository As Object
        Public Property ShowOnlyPredefinedDetails As Boolean

        Public Property DataSource As Object
            Get
                Return Grid.DataSource
            End Get
            Set(value As Object)
                Grid.DataSource = value
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return Grid.DataMember
            End Get
            Set(value As String)
                Grid.DataMember = value
            End Set
        End Property

        Public Property MainView As Views.Grid.GridView
            Get
                Return _mainView
            End Get
            Set(value As Views.Grid.GridView)
                _mainView = value
                value.GridControl = Me
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    ''' <summary>
    ''' A column of a grid view. A VisibleIndex of 0 or more shows it at that place; hiding it
    ''' takes it out of the order and showing it again puts it last.
    ''' </summary>
    Public Class GridColumn
        Friend View As Views.Grid.GridView
        Friend ReadOnly GridColumn As New DataGridViewTextBoxColumn

        Public Property Name As String
        Public ReadOnly Property Summary As New ItemList(Of GridSummaryItem)
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property ColumnEdit As Object
        Public Property ToolTip As String = ""

        Public Property Caption As String
            Get
                Return GridColumn.HeaderText
            End Get
            Set(value As String)
                GridColumn.HeaderText = value
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return GridColumn.DataPropertyName
            End Get
            Set(value As String)
                GridColumn.DataPropertyName = value
                GridColumn.Name = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return GridColumn.Width
            End Get
            Set(value As Integer)
                GridColumn.Width = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return VisibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(value, Integer.MaxValue, -1)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.VisibleColumns.IndexOf(Me))
            End Get
            Set(value As Integer)
                If View IsNot Nothing Then View.SetVisibleIndex(Me, value)
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits ItemList(Of GridColumn)
        Private ReadOnly _view As Views.Grid.GridView

        Friend Sub New(view As Views.Grid.GridView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.ColumnAdded(item)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits InitializedComponent

        Public Property Name As String
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        RowFocus
    End Enum

    Public Class GridOptionsBehavior
        ''' <summary>
        ''' Editable has no effect in this stub, where the inner grid is always read-only; in
        ''' XtraGrid a true value lets users edit cells.
        ''' </summary>
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        ''' <summary>
        ''' This stub applies none of these settings, so no footer and no even or odd row appearance
        ''' is drawn, unlike XtraGrid.
        ''' </summary>
        Public Property ShowFooter As Boolean
    End Class

    Public Class GridView
        Inherits Base.BaseView
        Private _gridControl As GridControl
        Friend ReadOnly VisibleColumns As New List(Of Columns.GridColumn)

        Public Sub New()
            Columns = New Columns.GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As Columns.GridColumnCollection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupPanelText As String = ""

        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(value As GridControl)
                _gridControl = value
                For Each column In Columns
                    ColumnAdded(column)
                Next
            End Set
        End Property

        Friend Sub ColumnAdded(column As Columns.GridColumn)
            If _gridControl Is Nothing OrElse _gridControl.Grid.Columns.Contains(column.GridColumn) Then Return
            _gridControl.Grid.Columns.Add(column.GridColumn)
            ShowOrder()
        End Sub

        Friend Sub SetVisibleIndex(column As Columns.GridColumn, index As Integer)
            VisibleColumns.Remove(column)
            If index >= 0 Then VisibleColumns.Insert(Math.Min(index, VisibleColumns.Count), column)
            ShowOrder()
        End Sub

        Private Sub ShowOrder()
            For Each column In Columns
                column.GridColumn.DefaultCellStyle.Format = column.DisplayFormat.FormatString
                column.GridColumn.Visible = VisibleColumns.Contains(column)
            Next
            If _gridControl Is Nothing Then Return
            For i = 0 To VisibleColumns.Count - 1
                If _gridControl.Grid.Columns.Contains(VisibleColumns(i).GridColumn) Then VisibleColumns(i).GridColumn.DisplayIndex = i
            Next
        End Sub

        Public Sub BestFitColumns()
            If _gridControl IsNot Nothing Then _gridControl.Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub
    End Class
End Namespace

' Stand-in for DevExpress XtraTreeList (not available here): the nodes are rows of a WinForms
' DataGridView with the tree list's columns; an edited cell is stored back in its node.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList.Data
    Public Enum UnboundColumnType
        [Integer]
        [String]
    End Enum
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Friend ReadOnly Values As Object()
        Private ReadOnly _list As TreeList

        Friend Sub New(list As TreeList, values As Object())
            _list = list
            Me.Values = values
        End Sub

        ''' <summary>The value in the column with this field name.</summary>
        Default Public Property Item(fieldName As String) As Object
            Get
                Return Values(_list.Columns.IndexOf(_list.Columns(fieldName)))
            End Get
            Set(value As Object)
                ' Setting a value here changes only the node's array, and the grid row keeps the
                ' old text until the nodes are shown again; a DevExpress tree list repaints the
                ' cell.
                Values(_list.Columns.IndexOf(_list.Columns(fieldName))) = value
            End Set
        End Property
    End Class

    Public Class TreeListNodes
        Inherits Collection(Of TreeListNode)
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class TreeListColumn
        Public Property Name As String
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property MinWidth As Integer
        Public Property Width As Integer = 75
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property UnboundType As Data.UnboundColumnType
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
    End Class

    Public Class TreeListColumnCollection
        Inherits ItemList(Of TreeListColumn)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                ' An unknown field name throws InvalidOperationException here, while the
                ' DevExpress column collection returns null for it; the node indexer above goes
                ' through this lookup too, so it throws as well.
                Return Me.First(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    Public Class TreeListOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowButtons As Boolean = True
        Public Property ShowIndentAsRowStyle As Boolean
        Public Property ShowRoot As Boolean = True
    End Class

    Public Class TreeListAppearanceCollection
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupButton As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property TreeLine As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
    End Class

    Public Class TreeList
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                                                          .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        Private ReadOnly _shown As New List(Of TreeListNode)
        Private _loading As Integer

        Public Sub New()
            Controls.Add(_grid)
            AddHandler _grid.CellValueChanged, AddressOf CellValueChanged
        End Sub

        Public ReadOnly Property Columns As New TreeListColumnCollection
        Public ReadOnly Property Nodes As New TreeListNodes
        Public ReadOnly Property OptionsView As New TreeListOptionsView
        Public ReadOnly Property Appearance As New TreeListAppearanceCollection

        Public Sub BeginUnboundLoad()
            _loading += 1
        End Sub

        Public Sub EndUnboundLoad()
            _loading -= 1
            If _loading = 0 Then ShowNodes()
        End Sub

        ''' <summary>Adds a node at the root, whatever parentIndex is.</summary>
        Public Function AppendNode(nodeData As Object, parentIndex As Integer) As TreeListNode
            Dim node As New TreeListNode(Me, CType(nodeData, Object()))
            Nodes.Add(node)
            If _loading = 0 Then ShowNodes()
            Return node
        End Function

        Public Sub ClearNodes()
            Nodes.Clear()
            If _loading = 0 Then ShowNodes()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowNodes()
        End Sub

        Public Sub BestFitColumns()
            _grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Private Sub ShowNodes()
            _loading += 1
            _grid.Rows.Clear()
            _grid.Columns.Clear()
            For Each column In Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                Dim shownColumn As New DataGridViewTextBoxColumn With {.HeaderText = column.Caption, .Name = column.FieldName,
                    .Width = column.Width, .ReadOnly = Not column.OptionsColumn.AllowEdit, .Tag = column}
                If column.AppearanceCell.Font IsNot Nothing Then shownColumn.DefaultCellStyle.Font = column.AppearanceCell.Font
                _grid.Columns.Add(shownColumn)
            Next
            _shown.Clear()
            If _grid.Columns.Count > 0 Then
                For Each node In Nodes
                    AddRow(node)
                Next
            End If
            _loading -= 1
        End Sub

        Private Sub AddRow(node As TreeListNode)
            _shown.Add(node)
            Dim index = _grid.Rows.Add()
            For Each shownColumn As DataGridViewColumn In _grid.Columns
                _grid.Rows(index).Cells(shownColumn.Index).Value = node(CType(shownColumn.Tag, TreeListColumn).FieldName)
            Next
        End Sub

        Private Sub CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _loading > 0 OrElse e.RowIndex < 0 Then Return
            Dim column = CType(_grid.Columns(e.ColumnIndex).Tag, TreeListColumn)
            _shown(e.RowIndex)(column.FieldName) = _grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

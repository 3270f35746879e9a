' Stand-in for DevExpress XtraTab (not available here): a WinForms tab control whose Selecting
' event carries the page and can cancel the change.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraTab
    Public Class TabPageCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(page As XtraTabPage, action As TabControlAction)
            Me.Page = page
            Me.Action = action
        End Sub

        Public ReadOnly Property Page As XtraTabPage
        Public ReadOnly Property Action As TabControlAction
    End Class

    Public Delegate Sub TabPageCancelEventHandler(sender As Object, e As TabPageCancelEventArgs)

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Shadows Event Selecting As TabPageCancelEventHandler
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            Dim args As New TabPageCancelEventArgs(TryCast(e.TabPage, XtraTabPage), e.Action)
            RaiseEvent Selecting(Me, args)
            e.Cancel = args.Cancel
            MyBase.OnSelecting(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Private _pageVisible As Boolean = True
        Private _owner As TabControl

        Public Property Tooltip As String = ""

        ''' <summary>A page that is not visible leaves its tab control's pages.</summary>
        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                If value = _pageVisible Then Return
                _pageVisible = value
                If Not value Then
                    _owner = TryCast(Parent, TabControl)
                    ' Hiding removes the page from its control's TabPages, and showing it again
                    ' appends it at the end, so the page order can change; in DevExpress a hidden
                    ' page stays in TabPages and only its tab header is hidden.
                    If _owner IsNot Nothing Then _owner.TabPages.Remove(Me)
                ElseIf _owner IsNot Nothing Then
                    _owner.TabPages.Add(Me)
                End If
            End Set
        End Property
    End Class
End Namespace

' Stand-in for DevExpress XtraBars (not available here): bar items and a popup menu that shows
' its links and raises their ItemClick.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Enum BarButtonStyle
        DropDown
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler
        Public Property Caption As String = ""
        Public Property Glyph As Image
        Public Property Id As Integer
        Public Property Name As String
        Public Property SuperTip As SuperToolTip

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Property AllowAllUp As Boolean
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
    End Class

    Public Class BarSubItem
        Inherits BarItem

        Public Property MenuCaption As String = ""
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    ''' <summary>
    ''' Here the manager only holds its items; it builds no bars and docks nothing on Form, whereas
    ''' the XtraBars manager lays out its bars and dock controls on that form.
    ''' </summary>
    Public Class BarManager
        Inherits InitializedComponent

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New ItemList(Of BarItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property AllowCustomization As Boolean

        ''' <summary>A right click on the control opens the menu.</summary>
        Public Sub SetPopupContextMenu(control As Control, menu As PopupMenu)
            AddHandler control.MouseUp, Sub(sender, e)
                                            If e.Button = MouseButtons.Right Then menu.ShowPopup(control.PointToScreen(e.Location))
                                        End Sub
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    ''' <summary>Shows the captions and glyphs of its links; a click raises the item's ItemClick.</summary>
    Public Class PopupMenu
        Inherits InitializedComponent

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LinksPersistInfo As New ItemList(Of LinkPersistInfo)
        Public Property Manager As BarManager
        Public Property Name As String
        Public Property ShowCaption As Boolean

        Public Sub ShowPopup(position As Point)
            Dim menu As New ContextMenuStrip
            For Each link In LinksPersistInfo
                Dim item = link.Item
                ' Each link becomes one flat menu entry, so a BarSubItem opens no submenu and
                ' ShowCaption draws no header here, unlike the XtraBars popup menu.
                menu.Items.Add(item.Caption, item.Glyph, Sub() item.PerformClick())
            Next
            menu.Show(position)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Controls
    Public Class DockedBarControl
        Inherits Control
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking
    Public Class DockPanel
        Inherits Panel

        Public Property TabText As String = ""
    End Class
End Namespace

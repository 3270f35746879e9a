' Stand-in for DevExpress XtraLayout (not available here). The designer already places each
' control; the layout control shows each item's Text beside its Control, simple label items at
' their place in their group, and hides the controls of collapsed or never-visible groups.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    ''' <summary>
    ''' Only two values exist here, while the real enum has further visibility values.
    ''' </summary>
    Public Enum LayoutVisibility
        Always
        Never
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum TextAlignModeItem
        UseParentSetting
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits InitializedComponent

        Public Property Name As String
        Public Property Text As String = ""
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property AllowHotTrack As Boolean
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeItem
    End Class

    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private _expanded As Boolean = True
        Private _visibility As Utils.LayoutVisibility

        Friend Owner As LayoutControl
        Public ReadOnly Property Items As New ItemList(Of BaseLayoutItem)
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public Property ExpandButtonVisible As Boolean
        Public Property ExpandOnDoubleClick As Boolean

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                If Owner IsNot Nothing Then Owner.PerformLayout()
            End Set
        End Property

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As Utils.LayoutVisibility)
                _visibility = value
                If Owner IsNot Nothing Then Owner.PerformLayout()
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _expanded AndAlso _visibility <> Utils.LayoutVisibility.Never
            End Get
        End Property

        ''' <summary>
        ''' The group's top-left corner on the layout control, worked out from a member item whose
        ''' control the designer placed.
        ''' </summary>
        Friend Function Origin() As Point?
            For Each item In Items
                Dim withControl = TryCast(item, LayoutControlItem)
                If withControl IsNot Nothing AndAlso withControl.Control IsNot Nothing Then
                    Dim textWidth = If(withControl.TextVisible, withControl.TextSize.Width + withControl.TextToControlDistance, 0)
                    Return New Point(withControl.Control.Left - item.Location.X - textWidth - LayoutControl.ItemPadding,
                                     withControl.Control.Top - item.Location.Y - LayoutControl.ItemPadding)
                End If
            Next
            Return Nothing
        End Function
    End Class

    Public Class LayoutOptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class LayoutOptionsView
        Public Property DrawItemBorders As Boolean
    End Class

    ''' <summary>
    ''' Unlike the real LayoutControl, which sizes and places each item's control itself, this one
    ''' leaves controls where the designer put them. It only shows or hides them and paints
    ''' captions, drawing no group frames, and the expand buttons and hot tracking do nothing.
    ''' </summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Friend Const ItemPadding As Integer = 2
        Private _root As LayoutControlGroup

        Public ReadOnly Property OptionsCustomizationForm As New LayoutOptionsCustomizationForm
        Public ReadOnly Property OptionsView As New LayoutOptionsView

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                _root.Owner = Me
            End Set
        End Property

        ''' <summary>Every item under Root, groups included.</summary>
        Public ReadOnly Property Items As ICollection
            Get
                Dim all As New List(Of BaseLayoutItem)
                Collect(_root, all)
                Return all
            End Get
        End Property

        Private Sub Collect(group As LayoutControlGroup, all As List(Of BaseLayoutItem))
            If group Is Nothing Then Return
            For Each item In group.Items
                all.Add(item)
                Dim subGroup = TryCast(item, LayoutControlGroup)
                If subGroup IsNot Nothing Then
                    subGroup.Owner = Me
                    Collect(subGroup, all)
                End If
            Next
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ShowControls(_root, True)
            Invalidate()
        End Sub

        Private Sub ShowControls(group As LayoutControlGroup, shown As Boolean)
            If group Is Nothing Then Return
            group.Owner = Me
            For Each item In group.Items
                Dim withControl = TryCast(item, LayoutControlItem)
                If withControl IsNot Nothing AndAlso withControl.Control IsNot Nothing Then withControl.Control.Visible = shown
                Dim subGroup = TryCast(item, LayoutControlGroup)
                If subGroup IsNot Nothing Then ShowControls(subGroup, shown AndAlso subGroup.Shown)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root IsNot Nothing Then PaintGroup(e.Graphics, _root)
        End Sub

        Private Sub PaintGroup(g As Graphics, group As LayoutControlGroup)
            Dim origin = group.Origin()
            If group IsNot _root AndAlso group.TextVisible AndAlso origin.HasValue Then
                TextRenderer.DrawText(g, group.Text, New Font(Font, FontStyle.Bold), New Point(origin.Value.X, origin.Value.Y - Font.Height - 4), ForeColor)
            End If
            For Each item In group.Items
                Dim subGroup = TryCast(item, LayoutControlGroup)
                If subGroup IsNot Nothing Then
                    If subGroup.Shown Then PaintGroup(g, subGroup)
                    Continue For
                End If
                If Not item.TextVisible OrElse String.IsNullOrEmpty(item.Text) Then Continue For
                Dim withControl = TryCast(item, LayoutControlItem)
                If withControl IsNot Nothing AndAlso withControl.Control IsNot Nothing Then
                    Dim control = withControl.Control
                    Dim box As New Rectangle(control.Left - withControl.TextToControlDistance - item.TextSize.Width, control.Top,
                                             item.TextSize.Width, control.Height)
                    TextRenderer.DrawText(g, item.Text, Font, box, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                ElseIf withControl Is Nothing AndAlso origin.HasValue Then
                    Dim place = origin.Value + New Size(item.Location.X + ItemPadding, item.Location.Y + ItemPadding)
                    TextRenderer.DrawText(g, item.Text, Font, place, ForeColor)
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

' Stand-in for the DevExpress types that only the program's Translation class names (gauges,
' navigation bar, vertical grid): their texts and item lists, nothing more.

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeControl
        Inherits Control

        Public ReadOnly Property Gauges As New List(Of Object)
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalGauge
        Public ReadOnly Property Labels As New List(Of Object)
    End Class
End Namespace

Namespace DevExpress.XtraNavBar
    Public Class NavBarItem
        Public Property Caption As String = ""
    End Class

    Public Class NavBarGroup
        Public Property Caption As String = ""
    End Class

    ''' <summary>
    ''' This control draws nothing and keeps no link from groups to items, unlike the real
    ''' navigation bar, which paints each group with its item links.
    ''' </summary>
    Public Class NavBarControl
        Inherits Control

        Public ReadOnly Property Items As New List(Of NavBarItem)
        Public ReadOnly Property Groups As New List(Of NavBarGroup)
    End Class
End Namespace

Namespace DevExpress.XtraVerticalGrid.Rows
    Public Class RowProperties
        Public Property Caption As String = ""
    End Class

    Public Class CategoryRowProperties
        Inherits RowProperties
    End Class

    Public Class EditorRow
        Public ReadOnly Property Properties As New RowProperties
        Public ReadOnly Property ChildRows As New List(Of Object)
    End Class

    Public Class CategoryRow
        Public ReadOnly Property Properties As New CategoryRowProperties
        Public ReadOnly Property ChildRows As New List(Of Object)
    End Class
End Namespace

Namespace DevExpress.XtraVerticalGrid
    Public Class VGridControl
        Inherits Control

        Public ReadOnly Property Rows As New List(Of Object)
    End Class
End Namespace

' Stand-in for the DevExpress WinForms suite (not available here): utility, look-and-feel and
' skin types that the program names. Skin and look-and-feel calls do nothing.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum HorzAlignment
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        Center
    End Enum

    Public Enum FormatType
        DateTime
    End Enum

    Public Enum Locations
        Bottom
    End Enum

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    ''' <summary>
    ''' Colours, font and alignment of a control part. Changed is raised on each change, so an
    ''' owning control can apply the values to itself.
    ''' </summary>
    Public Class AppearanceObject
        Private _font As Font, _foreColor As Color, _backColor As Color
        Public Event Changed As EventHandler
        Public ReadOnly Property TextOptions As New TextOptions
        Public ReadOnly Property Options As New AppearanceOptions
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Copies the set values onto a control.</summary>
        Public Sub ApplyTo(control As Control)
            If _font IsNot Nothing Then control.Font = _font
            If Not _foreColor.IsEmpty Then control.ForeColor = _foreColor
            If Not _backColor.IsEmpty Then control.BackColor = _backColor
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class ToolTipItem
        Public Property Text As String
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollection
        Inherits InitializedComponent

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
    End Class

    ''' <summary>A list that the designer code fills with AddRange.</summary>
    Public Class ItemList(Of T)
        Inherits ObservableCollection(Of T)

        Public Sub AddRange(items As IEnumerable(Of T))
            For Each value In items
                Add(value)
            Next
        End Sub
    End Class

    ''' <summary>A component that the designer code initialises; there is nothing to do then.</summary>
    Public Class InitializedComponent
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        Style3D
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    ''' <summary>
    ''' Setting LookAndFeel.SkinName or Style on this component changes no control here, whereas in
    ''' DevExpress it sets the look of every control that uses the default look and feel.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace

Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        ''' <summary>
        ''' Does nothing here; in DevExpress this turns on skinned title bars and borders for
        ''' XtraForm windows.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub

        Public Shared Sub EnableFormSkinsIfNotVista()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        ''' <summary>
        ''' Registers nothing here, so no extra skin names become available, unlike DevExpress,
        ''' where this adds the bonus skin set.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    Public NotInheritable Class OfficeSkins
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Count
        Average
    End Enum
End Namespace

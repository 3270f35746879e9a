' Stand-in for Microsoft.VisualBasic.PowerPacks (not available here): a shape container that
' draws its line shapes. Its region is only the lines, so clicks elsewhere reach what is below.
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Friend Container As ShapeContainer
        Public Property Name As String
        Public Property SelectionColor As Color

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.ShapesChanged()
        End Sub

        Friend MustOverride Sub AddTo(path As GraphicsPath)
        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _x1, _x2, _y1, _y2 As Integer
        Private _borderColor As Color = Color.Black

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Changed()
            End Set
        End Property

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub AddTo(path As GraphicsPath)
            ' The hit area is the line's bounding box, one pixel wider and taller, so a slanted
            ' line takes clicks over its whole box; a PowerPacks LineShape hit-tests near the line
            ' itself.
            path.AddRectangle(New Rectangle(Math.Min(_x1, _x2), Math.Min(_y1, _y2), Math.Abs(_x2 - _x1) + 1, Math.Abs(_y2 - _y1) + 1))
        End Sub

        Friend Overrides Sub Draw(g As Graphics)
            Using pen As New Pen(_borderColor)
                g.DrawLine(pen, _x1, _y1, _x2, _y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly _container As ShapeContainer

        Friend Sub New(container As ShapeContainer)
            _container = container
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s In shapes
                Add(s)
            Next
        End Sub

        ''' <summary>
        ''' Only insertion updates the container, so removing or replacing a shape leaves the region
        ''' and the drawing unchanged; PowerPacks redraws when a shape is removed.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.Container = _container
            _container.ShapesChanged()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        Friend Sub ShapesChanged()
            Using path As New GraphicsPath
                For Each s In Shapes
                    s.AddTo(path)
                Next
                Region = New Region(path)
            End Using
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            For Each s In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace

' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the rectangle shapes that
' michani draws its result table with, and the container control that paints them.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent
        Opaque
    End Enum

    Public MustInherit Class Shape
        Private mBackColor As Color = SystemColors.Control
        Private mBackStyle As BackStyle = BackStyle.Transparent
        Private mBorderColor As Color = SystemColors.WindowText
        Private mLocation As Point
        Private mSize As Size = New Size(75, 23)

        Public Property Name As String
        Friend Container As ShapeContainer

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return mBackStyle
            End Get
            Set(ByVal value As BackStyle)
                mBackStyle = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(ByVal value As Color)
                mBorderColor = value
                Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return mLocation
            End Get
            Set(ByVal value As Point)
                mLocation = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mSize
            End Get
            Set(ByVal value As Size)
                mSize = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Paint(ByVal g As Graphics)
    End Class

    Public Class RectangleShape
        Inherits Shape

        ''' <summary>
        ''' Draws only an optional fill and a one-pixel border; the library's RectangleShape also
        ''' has border width and style, rounded corners and fill styles, which this stub lacks.
        ''' </summary>
        Friend Overrides Sub Paint(ByVal g As Graphics)
            Dim r As New Rectangle(Location, Size)
            If BackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            Using p As New Pen(BorderColor)
                g.DrawRectangle(p, r)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly mOwner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        ''' <summary>
        ''' Only insertion sets the container and repaints here; removing a shape neither repaints
        ''' nor unbinds it, unlike the library's collection.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            item.Container = mOwner
            MyBase.InsertItem(index, item)
            mOwner.Invalidate()
        End Sub
    End Class

    ''' <summary>A control that paints its shapes over its parent's background and nothing else.</summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Painted last first, so the first shape of the list lies on top, as the designer lists them.
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                Shapes(i).Paint(e.Graphics)
            Next
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace

' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's copy throws as soon as a chart
' area or series is added). A plain renderer: columns and lines from the points it is given, axis
' labels, cursor lines and a legend. Only the members the program uses.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
        Grayscale
        Excel
        Light
        Pastel
        EarthTones
        SemiTransparent
        Berry
        Chocolate
        Fire
        SeaGreen
        BrightPastel
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum GradientStyle
        None
        LeftRight
    End Enum

    <Flags()> Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
    End Enum

    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum

    Public Enum LegendTableStyle
        Auto
        Wide
        Tall
    End Enum

    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Spline = 4
        Column = 10
    End Enum

    ''' <summary>Every part of a chart hands a change up to the chart, which repaints.</summary>
    Public MustInherit Class ChartElement
        Friend Parent As Object

        Friend Sub Changed()
            Notify(Parent)
        End Sub

        ''' <summary>Hands a change to the owner: another part passes it on, the chart repaints.</summary>
        Friend Shared Sub Notify(ByVal owner As Object)
            If TypeOf owner Is ChartElement Then
                DirectCast(owner, ChartElement).Changed()
            ElseIf TypeOf owner Is Control Then
                DirectCast(owner, Control).Invalidate()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Items can be reached only by position in this stub; the library's chart collections can also
    ''' be indexed by name, as in ChartAreas("ChartArea1").
    ''' </summary>
    Public Class ElementCollection(Of T As ChartElement)
        Inherits ObjectModel.Collection(Of T)

        Private ReadOnly mOwner As Object

        Friend Sub New(ByVal owner As Object)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            item.Parent = mOwner
            MyBase.InsertItem(index, item)
            ChartElement.Notify(mOwner)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            ChartElement.Notify(mOwner)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            ChartElement.Notify(mOwner)
        End Sub

    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
        Public Property Enabled As Boolean = True
        Public Property Font As Font
    End Class

    Public Class Axis
        Inherits ChartElement

        Private mMaximum As Double = Double.NaN

        Public Property Crossing As Double = Double.NaN
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property Enabled As AxisEnabled = AxisEnabled.Auto
        Public Property LineColor As Color = Color.Black
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property MinorTickMark As New TickMark

        ''' <summary>NaN: the largest value shown sets it.</summary>
        Public Property Maximum As Double
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Double)
                mMaximum = value
                Changed()
            End Set
        End Property
    End Class

    Public Class Cursor
        Inherits ChartElement

        Private mPosition As Double = Double.NaN
        Private mLineDashStyle As ChartDashStyle = ChartDashStyle.Solid

        Public Property LineColor As Color = Color.Red
        Public Property LineWidth As Integer = 1

        Public Property Position As Double
            Get
                Return mPosition
            End Get
            Set(ByVal value As Double)
                mPosition = value
                Changed()
            End Set
        End Property

        ''' <summary>NotSet draws no line.</summary>
        Public Property LineDashStyle As ChartDashStyle
            Get
                Return mLineDashStyle
            End Get
            Set(ByVal value As ChartDashStyle)
                mLineDashStyle = value
                Changed()
            End Set
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartElement

        Public Property Name As String
        Public Property BackColor As Color = Color.Empty
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public ReadOnly Property AxisX As New Axis With {.Parent = Me}
        Public ReadOnly Property AxisY As New Axis With {.Parent = Me}
        Public ReadOnly Property CursorX As New Cursor With {.Parent = Me}
        Public ReadOnly Property CursorY As New Cursor With {.Parent = Me}
    End Class

    Public Class Legend
        Inherits ChartElement

        Public Property Name As String
        Public Property Alignment As StringAlignment
        Public Property BackColor As Color = Color.Empty
        Public Property Docking As Docking = Docking.Right
        Public Property LegendStyle As LegendStyle
        Public Property TableStyle As LegendTableStyle
    End Class

    Public Class DataPoint
        Inherits ChartElement

        Public Property AxisLabel As String = ""
        Public Property YValues As Double()

        Public Sub New(ByVal y As Double)
            YValues = New Double() {y}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ElementCollection(Of DataPoint)

        Friend Sub New(ByVal owner As Series)
            MyBase.New(owner)
        End Sub

        Public Function AddY(ByVal yValue As Object) As Integer
            Add(New DataPoint(CDbl(yValue)))
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal y As Double) As DataPoint
            Dim point As New DataPoint(y)
            MyBase.Add(point)
            Return point
        End Function
    End Class

    Public Class Series
        Inherits ChartElement

        Private mColor As Color = Color.Empty
        Private mName As String = ""
        Private mPalette As ChartColorPalette = ChartColorPalette.None

        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BorderWidth As Integer = 1
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property Points As DataPointCollection

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
                Changed()
            End Set
        End Property

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(ByVal value As Color)
                mColor = value
                Changed()
            End Set
        End Property

        Public Property Palette As ChartColorPalette
            Get
                Return mPalette
            End Get
            Set(ByVal value As ChartColorPalette)
                mPalette = value
                Changed()
            End Set
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private mPalette As ChartColorPalette = ChartColorPalette.BrightPastel

        Public ReadOnly Property ChartAreas As ElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ElementCollection(Of Series)
        Public ReadOnly Property Legends As ElementCollection(Of Legend)
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color
        Public Property PaletteCustomColors As Color() = New Color() {}

        Public Sub New()
            ChartAreas = New ElementCollection(Of ChartArea)(Me)
            Series = New ElementCollection(Of Series)(Me)
            Legends = New ElementCollection(Of Legend)(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Palette As ChartColorPalette
            Get
                Return mPalette
            End Get
            Set(ByVal value As ChartColorPalette)
                mPalette = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Shared Function PaletteColors(ByVal palette As ChartColorPalette) As Color()
            Select Case palette
                Case ChartColorPalette.Bright
                    Return {Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal, Color.Yellow, Color.Gray, Color.Aqua, Color.Navy, Color.Maroon, Color.Red}
                Case ChartColorPalette.Grayscale
                    Return {Color.FromArgb(200, 200, 200), Color.FromArgb(150, 150, 150), Color.FromArgb(100, 100, 100), Color.FromArgb(60, 60, 60)}
                Case ChartColorPalette.Excel
                    Return {Color.FromArgb(153, 153, 255), Color.FromArgb(153, 51, 102), Color.FromArgb(255, 255, 204), Color.FromArgb(204, 255, 255), Color.FromArgb(102, 0, 102), Color.FromArgb(255, 128, 128)}
                Case ChartColorPalette.Light
                    Return {Color.Lavender, Color.LavenderBlush, Color.PeachPuff, Color.LemonChiffon, Color.MistyRose, Color.Honeydew, Color.AliceBlue}
                Case ChartColorPalette.Pastel
                    Return {Color.SkyBlue, Color.LimeGreen, Color.MediumOrchid, Color.LightCoral, Color.SteelBlue, Color.YellowGreen, Color.Turquoise}
                Case ChartColorPalette.EarthTones
                    Return {Color.FromArgb(255, 128, 0), Color.DarkGoldenrod, Color.FromArgb(192, 64, 0), Color.OliveDrab, Color.Peru, Color.FromArgb(192, 192, 0), Color.ForestGreen}
                Case ChartColorPalette.SemiTransparent
                    Return {Color.FromArgb(150, 255, 0, 0), Color.FromArgb(150, 0, 255, 0), Color.FromArgb(150, 0, 0, 255), Color.FromArgb(150, 255, 255, 0), Color.FromArgb(150, 0, 255, 255)}
                Case ChartColorPalette.Berry
                    Return {Color.BlueViolet, Color.MediumOrchid, Color.RoyalBlue, Color.MediumVioletRed, Color.Blue, Color.Purple}
                Case ChartColorPalette.Chocolate
                    Return {Color.Sienna, Color.Chocolate, Color.DarkRed, Color.Peru, Color.Brown, Color.SandyBrown}
                Case ChartColorPalette.Fire
                    Return {Color.Gold, Color.Red, Color.DeepPink, Color.Crimson, Color.DarkOrange, Color.Magenta}
                Case ChartColorPalette.SeaGreen
                    Return {Color.SeaGreen, Color.MediumAquamarine, Color.SteelBlue, Color.DarkCyan, Color.CadetBlue, Color.MediumSeaGreen}
                Case ChartColorPalette.BrightPastel
                    Return {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105)}
                Case Else
                    Return New Color() {}
            End Select
        End Function

        ''' <summary>A series' own palette colours each point; else its colour; else the chart's palette.</summary>
        Private Function PointColor(ByVal s As Series, ByVal seriesIndex As Integer, ByVal pointIndex As Integer) As Color
            Dim own As Color() = PaletteColors(s.Palette)
            If own.Length > 0 Then Return own(pointIndex Mod own.Length)
            If Not s.Color.IsEmpty Then Return s.Color
            Dim common As Color() = If(Palette = ChartColorPalette.None, PaletteCustomColors, PaletteColors(Palette))
            If common.Length > 0 Then Return common(seriesIndex Mod common.Length)
            Return Color.SteelBlue
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            If ChartAreas.Count = 0 Then Return
            ' Only the first chart area is drawn, and every series goes into it whatever its
            ' ChartArea name says; the library's chart draws each area and places each series by
            ' name.
            Dim area As ChartArea = ChartAreas(0)
            Dim font As Font = If(area.AxisX.LabelStyle.Font, Me.Font)

            Dim count As Integer = 0
            Dim highest As Double = 0
            For Each s As Series In Series
                count = Math.Max(count, s.Points.Count)
                For Each p As DataPoint In s.Points
                    highest = Math.Max(highest, p.YValues(0))
                Next
            Next
            Dim maximum As Double = If(Double.IsNaN(area.AxisY.Maximum), NiceMaximum(highest), area.AxisY.Maximum)
            If maximum <= 0 Then maximum = 1

            ' Room for the legend below, the value labels on the left, the point labels under the plot.
            Dim legendHeight As Integer = If(Legends.Count > 0, font.Height + 8, 0)
            Dim labelHeight As Integer = 0
            For i As Integer = 0 To count - 1
                Dim text As String = LabelAt(i)
                If text <> "" Then
                    Dim w As Integer = CInt(g.MeasureString(text, font).Width)
                    labelHeight = Math.Max(labelHeight, If(area.AxisX.LabelStyle.Angle <> 0, w, font.Height))
                End If
            Next
            labelHeight = Math.Min(labelHeight + 4, Height \ 3)
            Dim left As Integer = 8
            For k As Integer = 0 To 5
                left = Math.Max(left, CInt(g.MeasureString((maximum * k / 5).ToString("0.##"), font).Width) + 8)
            Next
            Dim plot As New Rectangle(left, 8, Math.Max(1, Width - left - 10), Math.Max(1, Height - 16 - legendHeight - labelHeight))

            ' Only a solid BackColor fills the plot here; the area's BackSecondaryColor and
            ' BorderDashStyle are never drawn, unlike in the library's chart.
            If Not area.BackColor.IsEmpty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If

            ' Value axis: five grid lines with their values.
            Using gridPen As New Pen(area.AxisY.MajorGrid.LineColor), textBrush As New SolidBrush(ForeColor)
                ' The value axis always gets six labels evenly spaced from 0 to the maximum;
                ' Axis.Interval, tick marks and label auto-fit are never read here, though the
                ' library's chart uses them to space and size its labels.
                For k As Integer = 0 To 5
                    Dim value As Double = maximum * k / 5
                    Dim y As Single = CSng(plot.Bottom - plot.Height * k / 5)
                    If area.AxisY.MajorGrid.Enabled AndAlso k > 0 Then g.DrawLine(gridPen, plot.Left, y, plot.Right, y)
                    ' AxisY.Enabled set to False hides only these labels in this stub; the grid
                    ' and the axis line are still drawn, whereas the library's chart hides the
                    ' whole axis.
                    If area.AxisY.Enabled <> AxisEnabled.False Then
                        Dim text As String = value.ToString("0.##")
                        g.DrawString(text, font, textBrush, left - 4 - g.MeasureString(text, font).Width, y - font.Height / 2.0F)
                    End If
                Next
            End Using

            If count > 0 Then
                Dim slot As Single = CSng(plot.Width / count)
                Dim columns As New List(Of Series)
                For Each s As Series In Series
                    If s.ChartType = SeriesChartType.Column Then columns.Add(s)
                Next
                Dim columnWidth As Single = slot * 0.8F / Math.Max(1, columns.Count)

                For si As Integer = 0 To Series.Count - 1
                    Dim s As Series = Series(si)
                    Dim points As New List(Of PointF)
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim v As Double = Math.Min(s.Points(i).YValues(0), maximum)
                        ' Negative values are drawn with zero height here, while the library's
                        ' chart lowers its automatic minimum below zero and draws them downward.
                        Dim h As Single = CSng(Math.Max(0, v) / maximum * plot.Height)
                        If s.ChartType = SeriesChartType.Column Then
                            Dim x As Single = plot.Left + slot * i + slot * 0.1F + columnWidth * columns.IndexOf(s)
                            Using b As New SolidBrush(PointColor(s, si, i))
                                g.FillRectangle(b, x, plot.Bottom - h, columnWidth, h)
                            End Using
                        Else
                            ' Every type other than Column, Point and Spline included, becomes
                            ' straight segments joining the slot centres; the library's chart
                            ' draws Point as markers with no lines and Spline as curves.
                            points.Add(New PointF(plot.Left + slot * (i + 0.5F), plot.Bottom - h))
                        End If
                    Next
                    If points.Count > 1 Then
                        ' The whole line takes the first point's colour, and the series'
                        ' BorderDashStyle and BackGradientStyle are ignored in this stub, unlike
                        ' the library's chart.
                        Using p As New Pen(PointColor(s, si, 0), s.BorderWidth)
                            g.DrawLines(p, points.ToArray())
                        End Using
                    End If
                Next

                ' Category labels under the plot.
                If area.AxisX.LabelStyle.Enabled Then
                    Using textBrush As New SolidBrush(ForeColor)
                        For i As Integer = 0 To count - 1
                            Dim text As String = LabelAt(i)
                            If text = "" Then Continue For
                            Dim cx As Single = plot.Left + slot * (i + 0.5F)
                            ' Any non-zero Angle turns the labels a quarter turn upward here; the
                            ' library's chart rotates them by the given angle.
                            If area.AxisX.LabelStyle.Angle <> 0 Then
                                Dim state As GraphicsState = g.Save()
                                g.TranslateTransform(cx - font.Height / 2.0F, plot.Bottom + 2 + g.MeasureString(text, font).Width)
                                g.RotateTransform(-90)
                                g.DrawString(text, font, textBrush, 0, 0)
                                g.Restore(state)
                            Else
                                g.DrawString(text, font, textBrush, cx - g.MeasureString(text, font).Width / 2, plot.Bottom + 2)
                            End If
                        Next
                    End Using
                End If

                ' Cursor lines at their positions: X counts points from 1, Y is a value.
                DrawCursor(g, area.CursorX, plot.Left + slot * CSng(area.CursorX.Position - 0.5), plot.Top, -1, plot.Bottom)
                Dim cy As Single = CSng(plot.Bottom - area.CursorY.Position / maximum * plot.Height)
                DrawCursor(g, area.CursorY, plot.Left, cy, plot.Right, cy)
            End If

            ' The X axis gets no grid lines here and its Enabled setting is never read; the
            ' library's chart draws X major grid lines by default.
            Using axisPen As New Pen(area.AxisX.LineColor)
                g.DrawLine(axisPen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using
            Using axisPen As New Pen(area.AxisY.LineColor)
                g.DrawLine(axisPen, plot.Left, plot.Top, plot.Left, plot.Bottom)
            End Using

            ' The legend is always one row along the bottom here, ignoring Docking, Alignment,
            ' LegendStyle and each series' Legend name; the library's chart places it by Docking,
            ' which defaults to Right.
            If Legends.Count > 0 Then
                Dim x As Single = 8
                Dim y As Single = Height - legendHeight + 2
                Using textBrush As New SolidBrush(ForeColor)
                    For si As Integer = 0 To Series.Count - 1
                        Dim s As Series = Series(si)
                        If Not s.IsVisibleInLegend Then Continue For
                        Using b As New SolidBrush(PointColor(s, si, 0))
                            g.FillRectangle(b, x, y + 2, font.Height - 4, font.Height - 4)
                        End Using
                        g.DrawString(s.Name, font, textBrush, x + font.Height, y)
                        x += font.Height + g.MeasureString(s.Name, font).Width + 12
                    Next
                End Using
            End If
        End Sub

        Private Function LabelAt(ByVal index As Integer) As String
            For Each s As Series In Series
                If index < s.Points.Count AndAlso s.Points(index).AxisLabel <> "" Then Return s.Points(index).AxisLabel
            Next
            Return ""
        End Function

        Private Shared Sub DrawCursor(ByVal g As Graphics, ByVal c As Cursor, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            If c.LineDashStyle = ChartDashStyle.NotSet OrElse Double.IsNaN(c.Position) Then Return
            If x2 < 0 Then x2 = x1
            Using p As New Pen(c.LineColor, c.LineWidth)
                Select Case c.LineDashStyle
                    Case ChartDashStyle.Dash : p.DashStyle = DashStyle.Dash
                    Case ChartDashStyle.Dot : p.DashStyle = DashStyle.Dot
                    Case ChartDashStyle.DashDot : p.DashStyle = DashStyle.DashDot
                    Case ChartDashStyle.DashDotDot : p.DashStyle = DashStyle.DashDotDot
                End Select
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        ''' <summary>The automatic scale: 1, 2 or 5 times a power of ten, at least the largest value.</summary>
        Private Shared Function NiceMaximum(ByVal highest As Double) As Double
            If highest <= 0 Then Return 1
            Dim power As Double = Math.Pow(10, Math.Floor(Math.Log10(highest)))
            For Each f As Double In {1, 2, 5, 10}
                If f * power >= highest Then Return f * power
            Next
            Return 10 * power
        End Function
    End Class

End Namespace

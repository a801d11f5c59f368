' Stand-in for the .NET Framework charting library (System.Windows.Forms.DataVisualization), which
' does not run under Mono. Only the types and members that Stacked Mean calls: the chart parts, their
' settings and the collections that hold them.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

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

    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
        Triangle
        Cross
    End Enum

    Public Enum SeriesChartType
        Point
        Line
    End Enum

    ''' <summary>A part of a chart that its collection finds by name.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
        Friend Chart As Chart
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly owner As Chart

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found.")
            End Get
        End Property

        ''' <summary>
        ''' The library throws ArgumentException when an element is added whose name is already in
        ''' the collection; this stub has no such check, so duplicates are kept and the name lookup
        ''' above returns the first of them.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Chart = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint With {.XValue = xValue, .YValues = New Double() {yValue}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        ''' <summary>
        ''' With no value set this is Point, the enum's first member, whereas a new Series in the
        ''' library starts as Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Legend As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle
        Public Property BackImageTransparentColor As Color
        Public Property LabelBorderWidth As Integer = 1
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double = Double.NaN
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class TickMark
        Public Property Interval As Double = Double.NaN
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class AxisScrollBar
        Public Property Size As Double = 14
        Public Property ButtonColor As Color
        Public Property BackColor As Color
    End Class

    Public Class AxisScaleView
        Public Property Zoomable As Boolean = True
        ''' <summary>The zoomed range; NaN while the whole range shows.</summary>
        Friend ViewMinimum As Double = Double.NaN
        Friend ViewMaximum As Double = Double.NaN

        ''' <summary>
        ''' This clears the whole zoom at once, whereas the library's ZoomReset() without an
        ''' argument undoes only the most recent zoom step.
        ''' </summary>
        Public Sub ZoomReset()
            ViewMinimum = Double.NaN
            ViewMaximum = Double.NaN
        End Sub
    End Class

    Public Class StripLine
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property Text As String = ""
    End Class

    Public Class Cursor
        Public Property Interval As Double = 1
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property LineColor As Color = Color.Red
        Public Property SelectionColor As Color = Color.LightGray
        Public Property AutoScroll As Boolean = True
    End Class

    Public Class Axis
        Friend ReadOnly Area As ChartArea
        Friend ReadOnly IsX As Boolean

        Friend Sub New(area As ChartArea, isX As Boolean)
            Me.Area = area
            Me.IsX = isX
        End Sub

        ''' <summary>NaN while automatic: the data's range is used.</summary>
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        ''' <summary>0 while automatic.</summary>
        Public Property Interval As Double
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property LineColor As Color = Color.Black
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)
        Public Property TitleForeColor As Color = Color.Black
        Public ReadOnly Property ScrollBar As New AxisScrollBar
        Public ReadOnly Property ScaleView As New AxisScaleView
        Public ReadOnly Property StripLines As New Collection(Of StripLine)
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property MaximumAutoSize As Single = 75

        ''' <summary>The range on show: the zoomed view, else Minimum and Maximum, with the data's
        ''' range for a limit that is automatic.</summary>
        Friend Sub GetRange(ByRef low As Double, ByRef high As Double)
            If Not Double.IsNaN(ScaleView.ViewMinimum) Then
                low = ScaleView.ViewMinimum
                high = ScaleView.ViewMaximum
                Return
            End If
            low = Minimum
            high = Maximum
            ' An automatic limit here is the raw lowest or highest data value: with no data it is
            ' widened to 0 to 1, and with a single value by 1 each way. The library instead rounds
            ' automatic limits outward to its interval. For Y values 10 to 40 this stub gives
            ' exactly 10 and 40.
            If Double.IsNaN(low) OrElse Double.IsNaN(high) Then
                Dim dataLow As Double = Double.PositiveInfinity, dataHigh As Double = Double.NegativeInfinity
                If Area.Chart IsNot Nothing Then
                    For Each s As Series In Area.Chart.SeriesOf(Area)
                        For Each p As DataPoint In s.Points
                            Dim v As Double = If(IsX, p.XValue, p.YValues(0))
                            If Not Double.IsNaN(v) AndAlso Not Double.IsInfinity(v) Then
                                dataLow = Math.Min(dataLow, v)
                                dataHigh = Math.Max(dataHigh, v)
                            End If
                        Next
                    Next
                End If
                If dataLow > dataHigh Then dataLow = 0 : dataHigh = 1
                If dataLow = dataHigh Then dataLow -= 1 : dataHigh += 1
                If Double.IsNaN(low) Then low = dataLow
                If Double.IsNaN(high) Then high = dataHigh
            End If
            If high <= low Then high = low + 1
        End Sub

        ''' <summary>The value at a pixel of the chart: the inverse of the mapping the chart paints
        ''' with.</summary>
        Public Function PixelPositionToValue(position As Double) As Double
            Dim plot As Rectangle = Area.Chart.PlotRectangle()
            Dim low, high As Double
            GetRange(low, high)
            If IsX Then Return low + (position - plot.Left) / plot.Width * (high - low)
            Return low + (plot.Bottom - position) / plot.Height * (high - low)
        End Function

        Friend Function ValueToPixel(value As Double, plot As Rectangle, low As Double, high As Double) As Single
            Dim fraction As Double = (value - low) / (high - low)
            Dim pixel As Double = If(IsX, plot.Left + fraction * plot.Width, plot.Bottom - fraction * plot.Height)
            If Double.IsNaN(pixel) Then pixel = -100000.0
            Return CSng(Math.Max(-100000.0, Math.Min(100000.0, pixel)))
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property AxisX2 As Axis
        Public ReadOnly Property AxisY2 As Axis
        Public ReadOnly Property CursorX As New Cursor
        Public ReadOnly Property CursorY As New Cursor

        Public Sub New()
            AxisX = New Axis(Me, True)
            AxisY = New Axis(Me, False)
            AxisX2 = New Axis(Me, True)
            AxisY2 = New Axis(Me, False)
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Alignment As StringAlignment
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Docking As Docking = Docking.Right
        Public Property Enabled As Boolean = True
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property IsTextAutoFit As Boolean = True
        Public Property TitleBackColor As Color
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class TitleCollection
        Inherits Collection(Of Title)

        Public Overloads Function Add(text As String) As Title
            Dim title As New Title With {.Text = text}
            Add(title)
            Return title
        End Function
    End Class

    ''' <summary>A note on the chart; AnchorX and AnchorY place it in percent of the chart's size.</summary>
    Public MustInherit Class Annotation
        Public Property Text As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property AnchorX As Double = Double.NaN
        Public Property AnchorY As Double = Double.NaN
        Public Property AllowMoving As Boolean
        Public Property AllowAnchorMoving As Boolean
        Public Property AllowSelecting As Boolean
        Public Property AllowTextEditing As Boolean
        Public Property IsSelected As Boolean

        Friend Function Bounds(chartSize As Size) As Rectangle
            Dim textSize As Size = TextRenderer.MeasureText(Text, Font)
            Dim x As Double = If(Double.IsNaN(AnchorX), 0, AnchorX)
            Dim y As Double = If(Double.IsNaN(AnchorY), 0, AnchorY)
            Return New Rectangle(CInt(x * chartSize.Width / 100), CInt(y * chartSize.Height / 100), textSize.Width + 8, textSize.Height + 6)
        End Function
    End Class

    Public Class RectangleAnnotation
        Inherits Annotation
    End Class

    Public Class BorderSkin
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
    End Class

End Namespace

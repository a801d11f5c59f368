' Stand-in for the .NET Framework charting library (System.Windows.Forms.DataVisualization), which
' does not run under Mono. The chart control: it paints plainly (back colours, the plot area's frame,
' axis labels and grids, each visible series as markers and lines, titles and annotations), zooms on
' a left-button drag over an axis whose ScaleView is zoomable, and selects an annotation that is
' clicked. No legend layout and no 3D.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Titles As New TitleCollection
        Public ReadOnly Property Annotations As New Collection(Of Annotation)
        Public ReadOnly Property BorderSkin As New BorderSkin

        ''' <summary>
        ''' This stub repaints every 250 ms while visible. The library's Chart instead invalidates
        ''' itself when its series, points or settings change.
        ''' </summary>
        Private ReadOnly repaintTimer As New Timer With {.Interval = 250}
        Private dragStart As Point
        Private dragEnd As Point
        Private dragging As Boolean

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Series = New ChartNamedElementCollection(Of Series)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            ' Settings change through plain properties, so the chart repaints a few times a second.
            AddHandler repaintTimer.Tick, Sub() If Visible Then Invalidate()
            repaintTimer.Start()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then repaintTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Friend Function SeriesOf(area As ChartArea) As IEnumerable(Of Series)
            Return Series.Where(Function(s) s.ChartArea = area.Name OrElse (s.ChartArea = "" AndAlso ChartAreas.IndexOf(area) = 0))
        End Function

        ''' <summary>The plot area inside the chart: room for the titles above and the axis labels
        ''' and titles on the left and below.</summary>
        Friend Function PlotRectangle() As Rectangle
            ' The margins here are fixed (72 pixels left, 24 right, 48 below). The library sizes
            ' the inner plot area from the axis labels and titles by default, and honours
            ' ChartArea positions.
            Dim top As Integer = 12
            For Each title As Title In Titles
                top += title.Font.Height + 4
            Next
            Return Rectangle.FromLTRB(72, top, Math.Max(73, ClientSize.Width - 24), Math.Max(top + 1, ClientSize.Height - 48))
        End Function

        Private Shared Function DashOf(style As ChartDashStyle) As DashStyle
            Select Case style
                Case ChartDashStyle.Dash : Return DashStyle.Dash
                Case ChartDashStyle.DashDot : Return DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : Return DashStyle.DashDotDot
                Case ChartDashStyle.Dot : Return DashStyle.Dot
                Case Else : Return DashStyle.Solid
            End Select
        End Function

        Private Shared Function Solid(colour As Color, fallback As Color) As Color
            Return If(colour.IsEmpty, fallback, colour)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(Solid(BackColor, Color.White))
            Dim titleTop As Integer = 8
            For Each title As Title In Titles
                TextRenderer.DrawText(g, title.Text, title.Font, New Rectangle(0, titleTop, ClientSize.Width, title.Font.Height + 4), title.ForeColor, TextFormatFlags.HorizontalCenter)
                titleTop += title.Font.Height + 4
            Next
            ' Only the first chart area is painted in this stub, while the library draws every
            ' area in ChartAreas.
            If ChartAreas.Count > 0 Then PaintArea(g, ChartAreas(0))
            For Each note As Annotation In Annotations
                Dim box As Rectangle = note.Bounds(ClientSize)
                If Not note.BackColor.IsEmpty Then
                    Using fill As New SolidBrush(note.BackColor)
                        g.FillRectangle(fill, box)
                    End Using
                End If
                g.DrawRectangle(Pens.Black, box)
                TextRenderer.DrawText(g, note.Text, note.Font, box, note.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                If note.IsSelected Then
                    Using marker As New Pen(Color.Gray) With {.DashStyle = DashStyle.Dash}
                        g.DrawRectangle(marker, Rectangle.Inflate(box, 3, 3))
                    End Using
                End If
            Next
            If dragging Then
                Using marker As New Pen(Color.DeepSkyBlue) With {.DashStyle = DashStyle.Dash}
                    g.DrawRectangle(marker, Rectangle.FromLTRB(Math.Min(dragStart.X, dragEnd.X), Math.Min(dragStart.Y, dragEnd.Y), Math.Max(dragStart.X, dragEnd.X), Math.Max(dragStart.Y, dragEnd.Y)))
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintArea(g As Graphics, area As ChartArea)
            Dim plot As Rectangle = PlotRectangle()
            Using fill As New SolidBrush(Solid(area.BackColor, Solid(BackColor, Color.White)))
                g.FillRectangle(fill, plot)
            End Using
            Dim xLow, xHigh, yLow, yHigh As Double
            area.AxisX.GetRange(xLow, xHigh)
            area.AxisY.GetRange(yLow, yHigh)
            PaintAxis(g, area.AxisX, plot, xLow, xHigh)
            PaintAxis(g, area.AxisY, plot, yLow, yHigh)
            Dim oldClip As Region = g.Clip
            g.SetClip(plot)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each s As Series In SeriesOf(area).ToList()
                Dim points As PointF() = s.Points.Select(Function(p) New PointF(area.AxisX.ValueToPixel(p.XValue, plot, xLow, xHigh), area.AxisY.ValueToPixel(p.YValues(0), plot, yLow, yHigh))).ToArray()
                Dim colour As Color = Solid(s.Color, Color.SteelBlue)
                ' Only Line and Point series get their own chart-type drawing in this stub. Any
                ' other chart type is drawn as markers alone, and only if a marker style is set,
                ' unlike the library.
                If s.ChartType = SeriesChartType.Line AndAlso points.Length > 1 AndAlso s.BorderWidth > 0 Then
                    Using pen As New Pen(colour, s.BorderWidth) With {.DashStyle = DashOf(s.BorderDashStyle)}
                        g.DrawLines(pen, points)
                    End Using
                End If
                Dim style As MarkerStyle = s.MarkerStyle
                If s.ChartType = SeriesChartType.Point AndAlso style = MarkerStyle.None Then style = MarkerStyle.Circle
                If style <> MarkerStyle.None AndAlso s.MarkerSize > 0 Then
                    Using markerFill As New SolidBrush(Solid(s.MarkerColor, colour)), border As New Pen(Solid(s.MarkerBorderColor, Solid(s.MarkerColor, colour)), s.MarkerBorderWidth)
                        For Each p As PointF In points
                            PaintMarker(g, style, p, s.MarkerSize, markerFill, border)
                        Next
                    End Using
                End If
            Next
            g.SmoothingMode = SmoothingMode.None
            g.Clip = oldClip
        End Sub

        Private Shared Sub PaintMarker(g As Graphics, style As MarkerStyle, p As PointF, size As Integer, fill As Brush, border As Pen)
            Dim half As Single = size / 2.0F
            Dim box As New RectangleF(p.X - half, p.Y - half, size, size)
            Select Case style
                Case MarkerStyle.Square
                    g.FillRectangle(fill, box)
                Case MarkerStyle.Diamond
                    g.FillPolygon(fill, {New PointF(p.X, p.Y - half), New PointF(p.X + half, p.Y), New PointF(p.X, p.Y + half), New PointF(p.X - half, p.Y)})
                Case MarkerStyle.Triangle
                    g.FillPolygon(fill, {New PointF(p.X, p.Y - half), New PointF(p.X + half, p.Y + half), New PointF(p.X - half, p.Y + half)})
                Case MarkerStyle.Cross
                    g.DrawLine(border, p.X - half, p.Y, p.X + half, p.Y)
                    g.DrawLine(border, p.X, p.Y - half, p.X, p.Y + half)
                ' In this stub, Star marker styles fall through to a circle; the library draws
                ' them as stars.
                Case Else
                    g.FillEllipse(fill, box)
                    g.DrawEllipse(border, box)
            End Select
        End Sub

        ''' <summary>Axis line, tick marks, labels, grid lines and title of one axis.</summary>
        Private Sub PaintAxis(g As Graphics, axis As Axis, plot As Rectangle, low As Double, high As Double)
            Dim title As String = If(axis.Title, "")
            Dim interval As Double = axis.Interval
            If Not interval > 0 Then interval = axis.MajorGrid.Interval
            If Not interval > 0 OrElse (high - low) / interval > 50 Then
                Dim rough As Double = (high - low) / 5
                Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(rough)))
                interval = magnitude * {1, 2, 5, 10}.First(Function(m) m * magnitude >= rough)
            End If
            Dim first As Double = If(Double.IsNaN(axis.Minimum) OrElse Not Double.IsNaN(axis.ScaleView.ViewMinimum), Math.Ceiling(low / interval) * interval, low)
            Using gridPen As New Pen(axis.MajorGrid.LineColor) With {.DashStyle = DashOf(axis.MajorGrid.LineDashStyle)}, tickPen As New Pen(axis.MajorTickMark.LineColor)
                Dim value As Double = first
                While value <= high + interval * 0.000001
                    Dim pixel As Single = axis.ValueToPixel(value, plot, low, high)
                    ' Labels always use G6 in this stub, unlike the library, which formats them
                    ' with the axis's LabelStyle.Format when one is set.
                    Dim label As String = Math.Round(value, 10).ToString("G6")
                    Dim labelSize As Size = TextRenderer.MeasureText(label, axis.LabelStyle.Font)
                    If axis.IsX Then
                        If axis.MajorGrid.Enabled Then g.DrawLine(gridPen, pixel, plot.Top, pixel, plot.Bottom)
                        g.DrawLine(tickPen, pixel, plot.Bottom, pixel, plot.Bottom + 4)
                        TextRenderer.DrawText(g, label, axis.LabelStyle.Font, New Point(CInt(pixel) - labelSize.Width \ 2, plot.Bottom + 6), axis.LabelStyle.ForeColor)
                    Else
                        If axis.MajorGrid.Enabled Then g.DrawLine(gridPen, plot.Left, pixel, plot.Right, pixel)
                        g.DrawLine(tickPen, plot.Left - 4, pixel, plot.Left, pixel)
                        TextRenderer.DrawText(g, label, axis.LabelStyle.Font, New Point(plot.Left - 6 - labelSize.Width, CInt(pixel) - labelSize.Height \ 2), axis.LabelStyle.ForeColor)
                    End If
                    value += interval
                End While
            End Using
            Using linePen As New Pen(axis.LineColor)
                If axis.IsX Then
                    g.DrawLine(linePen, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                    TextRenderer.DrawText(g, title, axis.TitleFont, New Rectangle(plot.Left, plot.Bottom + 24, plot.Width, axis.TitleFont.Height + 2), axis.TitleForeColor, TextFormatFlags.HorizontalCenter)
                Else
                    g.DrawLine(linePen, plot.Left, plot.Top, plot.Left, plot.Bottom)
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(4, plot.Top + plot.Height / 2.0F)
                    g.RotateTransform(-90)
                    Dim titleSize As SizeF = g.MeasureString(title, axis.TitleFont)
                    Using titleBrush As New SolidBrush(axis.TitleForeColor)
                        g.DrawString(title, axis.TitleFont, titleBrush, -titleSize.Width / 2, 0)
                    End Using
                    g.Restore(state)
                End If
            End Using
        End Sub

        ''' <summary>A press selects the annotation under it (or clears the selection) and starts a
        ''' zoom drag where an axis of the area may be zoomed.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Dim hit As Annotation = Annotations.LastOrDefault(Function(a) a.AllowSelecting AndAlso a.Bounds(ClientSize).Contains(e.Location))
                For Each note As Annotation In Annotations
                    note.IsSelected = note Is hit
                Next
                If hit Is Nothing AndAlso ChartAreas.Count > 0 AndAlso PlotRectangle().Contains(e.Location) AndAlso (CanZoom(ChartAreas(0).AxisX, ChartAreas(0).CursorX) OrElse CanZoom(ChartAreas(0).AxisY, ChartAreas(0).CursorY)) Then
                    dragging = True
                    dragStart = e.Location
                    dragEnd = e.Location
                End If
                Invalidate()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Private Shared Function CanZoom(axis As Axis, cursor As Cursor) As Boolean
            Return axis.ScaleView.Zoomable AndAlso cursor.IsUserSelectionEnabled
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragging Then
                dragEnd = e.Location
                Invalidate()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        ''' <summary>The end of a drag zooms each zoomable axis to the dragged range.</summary>
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If dragging Then
                dragging = False
                Dim area As ChartArea = ChartAreas(0)
                If Math.Abs(e.X - dragStart.X) > 3 AndAlso CanZoom(area.AxisX, area.CursorX) Then ZoomTo(area.AxisX, dragStart.X, e.X)
                If Math.Abs(e.Y - dragStart.Y) > 3 AndAlso CanZoom(area.AxisY, area.CursorY) Then ZoomTo(area.AxisY, dragStart.Y, e.Y)
                Invalidate()
            End If
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>
        ''' This stub zooms to the exact dragged values. The library's cursor selection snaps to the
        ''' cursor's Interval, 1 by default, before zooming.
        ''' </summary>
        Private Shared Sub ZoomTo(axis As Axis, fromPixel As Integer, toPixel As Integer)
            Dim a As Double = axis.PixelPositionToValue(fromPixel)
            Dim b As Double = axis.PixelPositionToValue(toPixel)
            axis.ScaleView.ViewMinimum = Math.Min(a, b)
            axis.ScaleView.ViewMaximum = Math.Max(a, b)
        End Sub
    End Class

End Namespace

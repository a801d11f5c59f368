' Runs the crossplot chart Chart2: zoom toggling, an editable title, a legend switch, showing a
' polygon read from the Stacked_mean form with its area, and drawing a polygon freehand with the
' mouse. Drawing mode is marked by the Cross cursor: the draw button sets it; MouseDown starts or
' extends the pixel list chart2_NewPolygon and adds data-coordinate rows to
' DGV_chart2_draw_polygon; MouseClick seeds that grid with the first point; MouseMove and Paint
' draw the rubber-band line. A right click closes the polygon, plots it, shows its area, calls
' draw_selected_points_on_main_chart and nulls chart2_NewPolygon. The clear button undoes all of
' this, including highlight colours on the Stacked_mean grid and chart.
Imports System.Drawing.Drawing2D

Partial Public Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    '#################################################################################
    'user drawn polygon

    '#################################################################################

    Private Sub Xplot_zoom_btn_Click(sender As Object, e As EventArgs) Handles Xplot_zoom_btn.Click
        ' Exceptions are caught and ignored, so a chart with no chart area leaves the button with
        ' no effect rather than raising an error.
        Try
            Chart2.ChartAreas(0).AxisX.ScaleView.Zoomable = True
            Chart2.ChartAreas(0).AxisY.ScaleView.Zoomable = True

            Chart2.ChartAreas(0).CursorX.AutoScroll = True
            Chart2.ChartAreas(0).CursorY.AutoScroll = True

            Chart2.ChartAreas(0).CursorX.SelectionColor = Color.DeepSkyBlue
            Chart2.ChartAreas(0).CursorY.SelectionColor = Color.DeepSkyBlue
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Xplot_unzoom_btn_Click(sender As Object, e As EventArgs) Handles Xplot_unzoom_btn.Click
        Try
            ' Resetting the view before turning zooming off returns both axes to their full range,
            ' so the chart is not left stuck at a zoomed window.
            Chart2.ChartAreas(0).AxisX.ScaleView.ZoomReset()
            Chart2.ChartAreas(0).AxisY.ScaleView.ZoomReset()
            Chart2.ChartAreas(0).AxisX.ScaleView.Zoomable = False
            Chart2.ChartAreas(0).AxisY.ScaleView.Zoomable = False

            Chart2.ChartAreas(0).CursorX.AutoScroll = False
            Chart2.ChartAreas(0).CursorY.AutoScroll = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_chart2_add_title_Click(sender As Object, e As EventArgs) Handles btn_chart2_add_title.Click
        ' The text box colour is picked to contrast with the current plot background.
        If Chart2.ChartAreas(0).BackColor = Color.Black Then
            tb_chart2_title.BackColor = Color.White
        Else
            tb_chart2_title.BackColor = Color.DodgerBlue
        End If

        tb_chart2_title.Visible = True

        ' Removing every title here means the OK handler's single Add leaves the new title at
        ' index 0, which is the index it then colours.
        Chart2.Titles.Clear()
        btn_chart_title_add_ok.Visible = True
        btn_chart2_add_title.Visible = False
    End Sub

    Private Sub btn_chart_title_add_ok_Click(sender As Object, e As EventArgs) Handles btn_chart_title_add_ok.Click
        ' An empty entry leaves the chart without a title, since the old one was already cleared,
        ' and disables the title font and colour menus.
        If tb_chart2_title.Text <> "" Then
            Chart2.Titles.Add(tb_chart2_title.Text)
            ' The AntiqueWhite branch and the default branch both give black text; only a black
            ' plot gets white text.
            If Chart2.ChartAreas(0).BackColor = Color.Black Then
                Chart2.Titles(0).ForeColor = Color.White
            ElseIf Chart2.ChartAreas(0).BackColor = Color.AntiqueWhite Then
                Chart2.Titles(0).ForeColor = Color.Black
            Else
                Chart2.Titles(0).ForeColor = Color.Black
            End If

            ChartTitleFont.Enabled = True
            Colour_ChartTitleToolStripMenuItem.Enabled = True
        Else
            ChartTitleFont.Enabled = False
            Colour_ChartTitleToolStripMenuItem.Enabled = False

        End If

        tb_chart2_title.Visible = False
        btn_chart_title_add_ok.Visible = False
        btn_chart2_add_title.Visible = True

    End Sub

    Private Sub CheckBox_chart2_legend_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_chart2_legend.CheckedChanged
        If CheckBox_chart2_legend.Checked = True Then
            Chart2.Legends(0).Enabled = True

        Else
            Chart2.Legends(0).Enabled = False

        End If
    End Sub


    Private Sub btn_show_prospect_polygon_Click(sender As Object, e As EventArgs) Handles btn_show_prospect_polygon.Click
        ' The button caption doubles as the show/hide state, so the literals here and in the Else
        ' branch must match the caption text exactly.
        If btn_show_prospect_polygon.Text = "Show Added Polygon" Then
            btn_show_prospect_polygon.Text = "Hide Added Polygon"
            ' The grid's last row is treated as the blank new-entry row, so RowCount - 2 is the
            ' index of the last data row; with 5 rows the arrays get indices 0 to 3.
            Dim number_of_prospect_polygon_points As Integer = Stacked_mean.DGV_Add_Prospect_Polygon.RowCount - 2
            Dim i As Integer

            Dim prospect_polygon_point_x(number_of_prospect_polygon_points) As Double
            Dim prospect_polygon_point_y(number_of_prospect_polygon_points) As Double

            Dim prospect_polygon_area As Double

            For i = 0 To number_of_prospect_polygon_points
                prospect_polygon_point_x(i) = Double.Parse(Stacked_mean.DGV_Add_Prospect_Polygon(0, i).Value)
                prospect_polygon_point_y(i) = Double.Parse(Stacked_mean.DGV_Add_Prospect_Polygon(1, i).Value)

                Chart2.Series("Prospect_Polygon").Points.AddXY(prospect_polygon_point_x(i), prospect_polygon_point_y(i))
            Next

            ' The area routine receives the last point index minus one, for example 2 when the
            ' arrays hold indices 0 to 3.
            prospect_polygon_area = calculate_area.area_calculation(prospect_polygon_point_x, prospect_polygon_point_y, number_of_prospect_polygon_points - 1)
            AddedPolygonToolStripMenuItem.Enabled = True
            chart2_ToolStripStatus_Pros_area.Visible = True
            ' G12 keeps up to twelve significant digits in the current culture's number format.
            chart2_ToolStripStatus_Pros_area.Text = "Added Polygon Area = " & prospect_polygon_area.ToString("G12", Globalization.NumberFormatInfo.CurrentInfo)
            ' The status text takes the series colour so it matches the plotted outline.
            chart2_ToolStripStatus_Pros_area.ForeColor = Chart2.Series("Prospect_Polygon").Color
            Chart2.Series("Prospect_Polygon").IsVisibleInLegend = True
        Else
            ' Hiding clears the series points, so showing again re-reads the grid and picks up any
            ' edits made on the other form.
            Chart2.Series("Prospect_Polygon").Points.Clear()
            Chart2.Series("Prospect_Polygon").IsVisibleInLegend = False
            chart2_ToolStripStatus_Pros_area.Visible = False
            AddedPolygonToolStripMenuItem.Enabled = False

            btn_show_prospect_polygon.Text = "Show Added Polygon"
        End If
    End Sub

    Private Sub btn_chart2_draw_polygon_Click(sender As Object, e As EventArgs) Handles btn_chart2_draw_polygon.Click
        Chart2.Cursor = Cursors.Cross
        ' Zoom and auto-scroll are turned off so that clicks for vertices are not taken as zoom
        ' selections.
        Chart2.ChartAreas(0).AxisX.ScaleView.Zoomable = False
        Chart2.ChartAreas(0).AxisY.ScaleView.Zoomable = False
        Chart2.ChartAreas(0).CursorX.AutoScroll = False
        Chart2.ChartAreas(0).CursorY.AutoScroll = False

        ' This flag makes the next MouseClick record the polygon's first vertex; only this button
        ' sets it.
        chart2_Drawn_polygon_first_click = True

        btn_chart2_draw_polygon.Enabled = False
        btn_chart2_draw_polygon.BackColor = Color.Beige
    End Sub

    Private Sub Chart2_MouseClick(sender As Object, e As MouseEventArgs) Handles Chart2.MouseClick

        ' MouseDown fires before MouseClick, so on the first click MouseDown has already created
        ' chart2_NewPolygon, and this handler then clears the grid and stores the vertex in data
        ' units.
        If chart2_Drawn_polygon_first_click = True Then
            chart2_Draw_polygon_first_pointlocation_x = Chart2.ChartAreas(0).AxisX.PixelPositionToValue(e.X)
            chart2_Draw_polygon_first_pointlocation_y = Chart2.ChartAreas(0).AxisY.PixelPositionToValue(e.Y)
            chart2_Drawn_polygon_first_click = False
            DGV_chart2_draw_polygon.DataSource = Nothing
            DGV_chart2_draw_polygon.Rows.Clear()

            DGV_chart2_draw_polygon.Rows.Add(chart2_Draw_polygon_first_pointlocation_x, chart2_Draw_polygon_first_pointlocation_y)

        End If
    End Sub

    ''' <summary>
    ''' Replots the Drawn_Polygon series from the grid rows, skipping the final blank new-entry row,
    ''' then colours it for the current background.
    ''' </summary>
    Private Sub chart2_draw_polygon_from_DataGridView_drawn_polygon_table()
        Dim i2 As Integer

        Chart2.Series("Drawn_Polygon").Points.Clear()
        For i2 = 0 To DGV_chart2_draw_polygon.RowCount - 2
            Chart2.Series("Drawn_Polygon").Points.AddXY(Double.Parse(DGV_chart2_draw_polygon(0, i2).Value), Double.Parse(DGV_chart2_draw_polygon(1, i2).Value))
        Next

        If Chart2.ChartAreas(0).BackColor = Color.Black Then
            Chart2.Series("Drawn_Polygon").Color = Color.Magenta
        Else
            Chart2.Series("Drawn_Polygon").Color = Color.Crimson
        End If

        Chart2.Series("Drawn_Polygon").IsVisibleInLegend = True
        DrawnPolygonToolStripMenuItem.Enabled = True

        ' The area label's background follows the series colour.
        chart2_ToolStripStatus_area.BackColor = Chart2.Series("Drawn_Polygon").Color
    End Sub


    ''' <summary>
    ''' Numbers the row headers 1, 2, 3 in order, skipping the blank new-entry row so it stays
    ''' unnumbered, then widens the header column to fit the labels.
    ''' </summary>
    Public Sub AutoNumberDataGridRows(ByVal dgv As DataGridView)
        Dim rowNumber As Integer = 1

        For Each row As DataGridViewRow In dgv.Rows

            If (row.IsNewRow) Then
            Else
                row.HeaderCell.Value = rowNumber.ToString()
                rowNumber = rowNumber + 1
            End If

        Next

        dgv.RowHeadersVisible = True
        dgv.AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders)
    End Sub

    Private Sub Chart2_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart2.MouseDown

        ' Only the Cross cursor, set by the draw button and removed when a polygon closes or
        ' resets, lets mouse presses edit the polygon.
        If Chart2.Cursor = Cursors.Cross Then
            If Not chart2_NewPolygon Is Nothing Then
                ' A right click closes the polygon; its own position is not added as a vertex.
                If e.Button = MouseButtons.Right Then

                    ' Repeating the stored first vertex closes the ring in the grid, so a triangle
                    ' of clicks becomes four rows, with the last equal to the first.
                    DGV_chart2_draw_polygon.Rows.Add(chart2_Draw_polygon_first_pointlocation_x, chart2_Draw_polygon_first_pointlocation_y)
                    AutoNumberDataGridRows(DGV_chart2_draw_polygon) 'call AutoNumberDataGridRows for row number
                    ' The table holds one row per grid data row, with column 0 for X and column 1
                    ' for Y, and is refilled before draw_selected_points_on_main_chart is called.
                    ReDim chart2_Data_drawn_polygon_table(DGV_chart2_draw_polygon.RowCount - 2, 1)
                    Dim i2 As Integer

                    For i2 = 0 To DGV_chart2_draw_polygon.RowCount - 2
                        chart2_Data_drawn_polygon_table(i2, 0) = Double.Parse(DGV_chart2_draw_polygon(0, i2).Value)
                        chart2_Data_drawn_polygon_table(i2, 1) = Double.Parse(DGV_chart2_draw_polygon(1, i2).Value)
                    Next

                    ' With the blank new-entry row counted, more than 3 rows means at least three
                    ' data rows including the closing one: for example one click, one more click
                    ' and the close give 4.
                    If DGV_chart2_draw_polygon.RowCount > 3 Then
                        Call chart2_draw_polygon_from_DataGridView_drawn_polygon_table()
                        btn_chart2_clear_polygon.Visible = True
                        btn_chart2_clear_polygon.Enabled = True
                        btn_chart2_draw_polygon.Visible = False
                        btn_chart2_draw_polygon.Enabled = False

                        btn_highlight_on_main_chart1.Enabled = True
                        btn_highlight_on_main_chart1.Visible = True
                        ' chart2_Polygons is emptied before the Count check below, so after a
                        ' close it holds at most the new polygon.
                        chart2_Polygons.Clear()

                        Chart2.Cursor = Cursors.Arrow

                        ' For a triangle the grid holds 4 data rows, so this is 3 and the arrays
                        ' run 0 to 3 with the closing point last.
                        Dim number_of_drawn_polygon_points As Integer = DGV_chart2_draw_polygon.RowCount - 2
                        Dim drawn_polygon_point_x(number_of_drawn_polygon_points) As Double
                        Dim drawn_polygon_point_y(number_of_drawn_polygon_points) As Double

                        Dim drawn_polygon_area As Double 'calculate area of polygon
                        For i2 = 0 To number_of_drawn_polygon_points
                            drawn_polygon_point_x(i2) = Double.Parse(DGV_chart2_draw_polygon(0, i2).Value)
                            drawn_polygon_point_y(i2) = Double.Parse(DGV_chart2_draw_polygon(1, i2).Value)
                        Next

                        ' As for the added polygon, the routine receives the last index minus one,
                        ' here 2 for a triangle.
                        drawn_polygon_area = calculate_area.area_calculation(drawn_polygon_point_x, drawn_polygon_point_y, number_of_drawn_polygon_points - 1)
                        chart2_ToolStripStatus_area.Visible = True
                        chart2_ToolStripStatus_area.Text = "Area = " & drawn_polygon_area.ToString("G12", Globalization.NumberFormatInfo.CurrentInfo)

                        CheckBox_chart2_legend.Checked = True
                        CheckBox_chart2_legend.Visible = True

                    End If


                    ' chart2_NewPolygon holds the clicked pixels without the closing repeat, so
                    ' more than 2 means at least three distinct vertices.
                    If chart2_NewPolygon.Count > 2 Then
                        chart2_Polygons.Add(chart2_NewPolygon)
                    End If

                    ' With only one or two clicks the shape has no area, so the series, buttons,
                    ' grid, highlights and status are all put back as before drawing; a two-click
                    ' shape is plotted by the block above and then wiped here.
                    If chart2_NewPolygon.Count <= 2 Then
                        Chart2.Series("Drawn_Polygon").Points.Clear()
                        Chart2.Series("Drawn_Polygon").IsVisibleInLegend = False

                        If Chart2.ChartAreas(0).BackColor = Color.Black Then
                            btn_chart2_draw_polygon.BackColor = Color.Black
                        ElseIf Chart2.ChartAreas(0).BackColor = Color.AntiqueWhite Then
                            btn_chart2_draw_polygon.BackColor = Color.AntiqueWhite
                        Else
                            btn_chart2_draw_polygon.BackColor = Color.White
                        End If
                        btn_chart2_draw_polygon.Visible = True
                        btn_chart2_draw_polygon.Enabled = True
                        btn_chart2_clear_polygon.Visible = False
                        btn_chart2_clear_polygon.Enabled = False
                        btn_highlight_on_main_chart1.Enabled = False
                        btn_highlight_on_main_chart1.Visible = False
                        DGV_chart2_draw_polygon.DataSource = Nothing
                        DGV_chart2_draw_polygon.Rows.Clear()

                        ' The selection points on the Stacked_mean chart are cleared so no
                        ' highlight remains from the discarded shape.
                        Stacked_mean.Chart1.Series("Xplot_selection_points").Points.Clear()
                        chart2_ToolStripStatus_area.Visible = False
                        CheckBox_chart2_legend.Checked = False
                        CheckBox_chart2_legend.Visible = False
                        DrawnPolygonToolStripMenuItem.Enabled = False
                        ' The reset ends drawing mode, as the close above does.
                        Chart2.Cursor = Cursors.Arrow
                    End If

                    ' This runs for valid and discarded polygons alike, after the grid and table
                    ' hold their final contents.
                    Call draw_selected_points_on_main_chart()
                    ' Clearing the list stops MouseMove and Paint from drawing a rubber band after
                    ' the close.
                    chart2_NewPolygon = Nothing
                Else

                    ' A left press at the same pixel as the last vertex is ignored, so a double
                    ' press does not add a repeated row.
                    If chart2_NewPolygon(chart2_NewPolygon.Count - 1) <> e.Location Then
                        chart2_NewPolygon.Add(e.Location)
                        ' The grid stores data values while the list keeps pixel positions for
                        ' painting; both grow together on each accepted press.
                        DGV_chart2_draw_polygon.Rows.Add(Chart2.ChartAreas(0).AxisX.PixelPositionToValue(e.X), Chart2.ChartAreas(0).AxisY.PixelPositionToValue(e.Y))
                    End If

                End If
            Else
                ' The first press of a polygon only creates the list with its start pixel; the
                ' grid row for it comes from MouseClick.
                chart2_Polygons.Clear()

                chart2_NewPolygon = New List(Of Point)()
                chart2_NewPoint = e.Location
                chart2_NewPolygon.Add(e.Location)
            End If
            ' Repainting after each press redraws the rubber band from the new last vertex.
            Chart2.Invalidate()

        End If

    End Sub

    Private Sub Chart2_MouseMove(sender As Object, e As MouseEventArgs) Handles Chart2.MouseMove
        Try
            ' The pointer position is shown in data units with up to eight significant digits
            ' whether or not drawing is active.
            chart2_ToolStripStatus_X.Text = "X = " & Chart2.ChartAreas(0).AxisX.PixelPositionToValue(e.X).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
            chart2_ToolStripStatus_Y.Text = "Y = " & Chart2.ChartAreas(0).AxisY.PixelPositionToValue(e.Y).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
            If Chart2.Cursor = Cursors.Cross Then
                ' Before the first press there is no vertex to draw a line from, so only the
                ' coordinates update.
                If chart2_NewPolygon Is Nothing Then
                    Return
                End If
                ' The pointer pixel becomes the loose end of the dashed line drawn in Paint.
                chart2_NewPoint = e.Location

                Chart2.Invalidate()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chart2_Paint(sender As Object, e As PaintEventArgs) Handles Chart2.Paint
        ' The overlay is painted only in drawing mode, so it disappears once the cursor returns to
        ' Arrow.
        If Chart2.Cursor = Cursors.Cross Then
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

            ' Stored polygons are painted with a Transparent brush and pen, so the visible outline
            ' of a closed shape is the Drawn_Polygon series.
            For Each polygon As List(Of Point) In chart2_Polygons
                e.Graphics.FillPolygon(Brushes.Transparent, polygon.ToArray())
                e.Graphics.DrawPolygon(Pens.Transparent, polygon.ToArray())
            Next

            If Not (chart2_NewPolygon Is Nothing) Then
                ' A polyline needs at least two points, so the solid edges appear from the second
                ' vertex onward.
                If chart2_NewPolygon.Count > 1 Then
                    If Chart2.ChartAreas(0).BackColor = Color.Black Then
                        e.Graphics.DrawLines(Pens.White, chart2_NewPolygon.ToArray())
                    Else
                        e.Graphics.DrawLines(Pens.Blue, chart2_NewPolygon.ToArray())
                    End If
                End If

                ' The dashed segment, 3 pixels drawn and 3 skipped, joins the last vertex to the
                ' pointer; white on a black plot, blue otherwise.
                If chart2_NewPolygon.Count > 0 Then
                    If Chart2.ChartAreas(0).BackColor = Color.Black Then
                        Using p As New Pen(Color.White)
                            p.DashPattern = New Single() {3, 3}
                            e.Graphics.DrawLine(p, chart2_NewPolygon(chart2_NewPolygon.Count - 1), chart2_NewPoint)
                        End Using
                    Else
                        Using p As New Pen(Color.Blue)
                            p.DashPattern = New Single() {3, 3}
                            e.Graphics.DrawLine(p, chart2_NewPolygon(chart2_NewPolygon.Count - 1), chart2_NewPoint)
                        End Using
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns the form to its pre-drawing state and removes the polygon selection from the
    ''' Stacked_mean form's chart and controls.
    ''' </summary>
    Private Sub btn_chart2_clear_polygon_Click(sender As Object, e As EventArgs) Handles btn_chart2_clear_polygon.Click
        chart2_Polygons.Clear()

        Chart2.Series("Drawn_Polygon").Points.Clear()
        Chart2.Series("Drawn_Polygon").IsVisibleInLegend = False
        Chart2.Invalidate()
        ' The draw button's background goes back to the plot background, replacing the Beige set
        ' while drawing.
        If Chart2.ChartAreas(0).BackColor = Color.Black Then
            btn_chart2_draw_polygon.BackColor = Color.Black
        ElseIf Chart2.ChartAreas(0).BackColor = Color.AntiqueWhite Then
            btn_chart2_draw_polygon.BackColor = Color.AntiqueWhite
        Else
            btn_chart2_draw_polygon.BackColor = Color.White
        End If

        btn_chart2_draw_polygon.Visible = True
        btn_chart2_draw_polygon.Enabled = True
        btn_chart2_clear_polygon.Visible = False
        btn_chart2_clear_polygon.Enabled = False

        btn_highlight_on_main_chart1.Enabled = False
        btn_highlight_on_main_chart1.Visible = False

        DGV_chart2_draw_polygon.DataSource = Nothing
        DGV_chart2_draw_polygon.Rows.Clear()

        Dim rownum As Integer
        ' recordlength is used as an inclusive last row index; rows that are Orange or GreenYellow
        ' end up GreenYellow and every other row is set to White.
        For rownum = 0 To recordlength
            If Stacked_mean.DataGridView1.Rows(rownum).DefaultCellStyle.BackColor = Color.Orange Or Stacked_mean.DataGridView1.Rows(rownum).DefaultCellStyle.BackColor = Color.GreenYellow Then
                Stacked_mean.DataGridView1.Rows(rownum).DefaultCellStyle.BackColor = Color.GreenYellow
            Else
                Stacked_mean.DataGridView1.Rows(rownum).DefaultCellStyle.BackColor = Color.White
            End If
        Next

        ' This removes the polygon selection markers from the main chart.
        Stacked_mean.Chart1.Series("Xplot_selection_points").Points.Clear()

        chart2_ToolStripStatus_area.Visible = False
        DrawnPolygonToolStripMenuItem.Enabled = False

        ' The highlighted-data size and colour controls on the other form are both disabled and
        ' hidden, as they have no selection to act on.
        Stacked_mean.bt_highlighted_data_sizeplus.Enabled = False
        Stacked_mean.bt_highlighted_data_sizeminus.Enabled = False
        Stacked_mean.pb_highlighted_data_colour.Enabled = False

        Stacked_mean.bt_highlighted_data_sizeplus.Visible = False
        Stacked_mean.bt_highlighted_data_sizeminus.Visible = False
        Stacked_mean.pb_highlighted_data_colour.Visible = False

    End Sub

End Class

''' <summary>
''' Runs the Xplot cross-plot window of the main Stacked_mean form through its controls and asserts
''' on the resulting chart series, axes, styles and data-grid row colours. Each test first calls
''' OpenXplot, which loads a 100-row grid file, applies a rotation, may draw a selection square on
''' the main chart, and opens Xplot on columns A and B. DrawXplotPolygon then selects part of
''' Xplot's chart, and later clicks and asserts rely on that selection. Work that touches the forms
''' goes through Ui.Run. Clicks that open a colour or font picker go through Ui.RunAnswering with
''' the answer that the later assertions expect.
''' </summary>
Public Class XplotTests

    ''' <summary>Opens a 10 by 10 grid of points (columns A, B, C = A + B and D = A / 10),
    ''' optionally selects the middle of the main chart with a polygon, and opens Xplot on A and B.</summary>
    Private Shared Sub OpenXplot(Optional main_polygon As Boolean = False, Optional rotation As String = "0")
        ' The header names four columns, and each loop pass appends one row, so the file has
        ' exactly 100 data rows.
        Dim lines As New List(Of String) From {"A B C D"}
        For i = 0 To 99
            ' Row i gives A = i Mod 10 and B = i \ 10, so i = 37 gives A 7, B 3, C 10 and D "0.7".
            ' D is built as text, so it only spans 0.0 to 0.9.
            lines.Add((i Mod 10) & " " & (i \ 10) & " " & (i Mod 10 + i \ 10) & " 0." & (i Mod 10))
        Next
        ' The file name shows up later in the window caption and the status label (X1, X8).
        Ui.OpenData(Ui.DataFile("xgrid.txt", lines.ToArray()))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' An Xplot left open by an earlier test is closed first, so the menu click
                   ' below opens it against the rotation and polygon set here.
                   If Ui.Forms.Form2_xplot2.Visible Then Ui.Forms.Form2_xplot2.Close()
                   ' The rotation is applied on every open, so a rotation left by another test
                   ' does not carry over.
                   main_window.tb_rotation_angle.Text = rotation
                   main_window.btn_rotation_angle_apply.PerformClick()
                   If main_polygon Then
                       Dim plotted = main_window.Chart1.Series("Input_Data").Points
                       ' The selection square is centred on the mean of the plotted points rather
                       ' than on grid values, so it stays central whatever the rotation. With
                       ' half-width 2.2 it takes some points but not all, which X1 checks with
                       ' InRange.
                       Dim x_middle = plotted.Average(Function(p) p.XValue), y_middle = plotted.Average(Function(p) p.YValues(0))
                       main_window.btn_chart1_draw_polygon.PerformClick()
                       ' Draw mode must be switched on before DrawRectangle drags out the square
                       ' on the chart.
                       Ui.DrawRectangle(main_window.Chart1, x_middle - 2.2, y_middle - 2.2, x_middle + 2.2, y_middle + 2.2)
                   End If
                   main_window.XplotToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Reads the form from Ui.Forms on every call, so code after a Close and a menu reopen gets
    ''' whatever instance Ui.Forms then holds.
    ''' </summary>
    Private Shared Function Xplot() As Stacked_Mean.Form2_xplot2
        Return Ui.Forms.Form2_xplot2
    End Function

    ''' <summary>Draws a polygon on Xplot's chart, which also highlights its points on the main chart.</summary>
    Private Shared Sub DrawXplotPolygon(x_low As Double, y_low As Double, x_high As Double, y_high As Double)
        ' Xplot's own draw button must be pressed first; the rectangle is then drawn on Chart2 in
        ' data coordinates.
        Xplot.btn_chart2_draw_polygon.PerformClick()
        Ui.DrawRectangle(Xplot.Chart2, x_low, y_low, x_high, y_high)
    End Sub

    <Fact>
    Public Sub X1_Opens_with_points_split_by_main_polygon_scaled_axes_and_theme()
        OpenXplot(main_polygon:=True)
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Dim chart = Xplot.Chart2
                   ' The main polygon must split the data, so both Xplot series below are
                   ' non-empty.
                   Assert.InRange(main_window.no_of_points_inside_polygon, 1, 99)
                   ' Xplot's inside and outside series sizes together must add up to the 100 rows.
                   Assert.Equal(main_window.no_of_points_inside_polygon, chart.Series("Inside_Polygon").Points.Count)
                   Assert.Equal(100 - main_window.no_of_points_inside_polygon, chart.Series("Outside_Polygon").Points.Count)
                   ' Builds the expected inside points in row order from the main window's per-row
                   ' status, written as "A;B" because Xplot plots A against B.
                   Dim inside_rows = Enumerable.Range(0, 100).Where(Function(i) main_window.point_inside_status(i) <> 0).Select(Function(i) (i Mod 10) & ";" & (i \ 10))
                   ' The sequence comparison also checks order, so Xplot must add the inside
                   ' points in ascending row order.
                   Assert.Equal(inside_rows, chart.Series("Inside_Polygon").Points.Select(Function(p) p.XValue & ";" & p.YValues(0)))
                   Assert.True(Xplot.CheckBox_chart2_legend.Checked)
                   Assert.True(Xplot.SelectedPointsToolStripMenuItem.Enabled)
                   ' A runs 0 to 9, yet the axis is expected to reach 10 with a step of 2, which
                   ' is five equal steps.
                   Assert.Equal({0.0, 10.0, 2.0}, {chart.ChartAreas(0).AxisX.Minimum, chart.ChartAreas(0).AxisX.Maximum, chart.ChartAreas(0).AxisX.Interval})
                   Assert.Equal("B", chart.ChartAreas(0).AxisY.Title)
                   Assert.Equal(Color.Black, chart.ChartAreas(0).BackColor)
                   Assert.Equal(Color.White, chart.Series("Outside_Polygon").MarkerColor)
                   ' The caption shows the data file name upper-cased and without its extension.
                   Assert.Equal("Xplot [XGRID]", Xplot.Text)

                   ' Every row inside the main polygon, and a Y column whose span is under 1.
                   Xplot.Close()
                   ' Index 3 is the fourth column. The asserted 0 to 0.9 range matches D, whose
                   ' span is under 1.
                   main_window.cb_yaxis_xplot.SelectedIndex = 3
                   main_window.btn_chart1_draw_polygon.PerformClick()
                   ' The square from -0.5 to 9.5 surrounds every grid value, so all 100 points
                   ' should land inside and none outside.
                   Ui.DrawRectangle(main_window.Chart1, -0.5, -0.5, 9.5, 9.5)
                   main_window.XplotToolStripMenuItem.PerformClick()
                   Assert.Equal({100, 0}, {Xplot.Chart2.Series("Inside_Polygon").Points.Count, Xplot.Chart2.Series("Outside_Polygon").Points.Count})
                   Dim axis_y = Xplot.Chart2.ChartAreas(0).AxisY
                   ' With D spanning 0 to 0.9, the expected interval is 0.9 / 5 = 0.18. It is
                   ' rounded to 9 places to drop floating-point noise.
                   Assert.Equal({0.0, 0.9, 0.18}, {axis_y.Minimum, axis_y.Maximum, Math.Round(axis_y.Interval, 9)})
               End Sub)
    End Sub

    <Fact>
    Public Sub X2_Zoom_by_drag_and_unzoom()
        OpenXplot()
        Ui.Run(Sub()
                   Dim chart = Xplot.Chart2
                   Dim w = chart.ClientSize.Width, h = chart.ClientSize.Height
                   ' Measures how much X data lies between 40% and 60% of the chart width, so
                   ' zooming in makes this number smaller.
                   Dim span = Function() chart.ChartAreas(0).AxisX.PixelPositionToValue(w * 0.6) - chart.ChartAreas(0).AxisX.PixelPositionToValue(w * 0.4)
                   Dim whole = span()
                   Xplot.Xplot_zoom_btn.PerformClick()
                   ' The drag covers 30% to 50% of both width and height, a fifth of the chart in
                   ' each direction.
                   Ui.Drag(chart, New Point(CInt(w * 0.3), CInt(h * 0.3)), New Point(CInt(w * 0.5), CInt(h * 0.5)))
                   ' After zooming, the same 20% pixel band must cover less than half the data it
                   ' covered before.
                   Assert.True(span() < whole / 2)
                   Xplot.Xplot_unzoom_btn.PerformClick()
                   ' Unzoom must restore the original span to 9 decimal places.
                   Assert.Equal(whole, span(), 9)
                   ' After unzoom the axis is left non-zoomable, so plain mouse drags no longer
                   ' zoom.
                   Assert.False(chart.ChartAreas(0).AxisX.ScaleView.Zoomable)
               End Sub)
    End Sub

    <Fact>
    Public Sub X3_Chart_title_added_and_removed()
        OpenXplot()
        Ui.Run(Sub()
                   Xplot.btn_chart2_add_title.PerformClick()
                   Assert.True(Xplot.tb_chart2_title.Visible)
                   Xplot.tb_chart2_title.Text = "Well A"
                   ' Confirming a title adds it in white on the dark theme and enables the title
                   ' font and colour items.
                   Xplot.btn_chart_title_add_ok.PerformClick()
                   Assert.Equal("Well A", Xplot.Chart2.Titles(0).Text)
                   Assert.Equal(Color.White, Xplot.Chart2.Titles(0).ForeColor)
                   Assert.True(Xplot.ChartTitleFont.Enabled)
                   Assert.True(Xplot.Colour_ChartTitleToolStripMenuItem.Enabled)

                   Xplot.btn_chart2_add_title.PerformClick()
                   ' Confirming an empty title removes the title, disables the font item and
                   ' brings back the add button.
                   Xplot.tb_chart2_title.Text = ""
                   Xplot.btn_chart_title_add_ok.PerformClick()
                   Assert.Equal(0, Xplot.Chart2.Titles.Count)
                   Assert.False(Xplot.ChartTitleFont.Enabled)
                   Assert.True(Xplot.btn_chart2_add_title.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub X4_Legend_check_box_shows_and_hides_the_legend()
        OpenXplot()
        Ui.Run(Sub()
                   Xplot.CheckBox_chart2_legend.Checked = True
                   ' The legend follows the check box both ways.
                   Assert.True(Xplot.Chart2.Legends(0).Enabled)
                   Xplot.CheckBox_chart2_legend.Checked = False
                   Assert.False(Xplot.Chart2.Legends(0).Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub X5_Added_polygon_shown_with_its_area_and_hidden()
        Dim messages As New List(Of String)
        ' The prospect polygon grid is emptied, so the first add click runs with no vertices.
        Ui.Run(Sub() Ui.Forms.Stacked_mean.DGV_Add_Prospect_Polygon.Rows.Clear())
        ' The add click on an empty grid is answered through Ui.Message, which collects any
        ' message text into the list.
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.btn_add_prospect_polygon.PerformClick(), Ui.Message(messages))
        OpenXplot()
        Ui.Run(Sub()
                   ' With no added polygon yet, Xplot's show button starts disabled.
                   Assert.False(Xplot.btn_show_prospect_polygon.Enabled)
                   Dim polygon_grid = Ui.Forms.Stacked_mean.DGV_Add_Prospect_Polygon
                   ' The square from (1,1) to (5,5) is closed by repeating its first vertex,
                   ' giving five rows and an area of 4 × 4 = 16.
                   For Each vertex In {"1 1", "5 1", "5 5", "1 5", "1 1"}
                       polygon_grid.Rows.Add(vertex.Split(" "c))
                   Next
                   Ui.Forms.Stacked_mean.btn_add_prospect_polygon.PerformClick()
                   Xplot.Close()
                   ' Xplot is reopened so it picks up the polygon just added, which enables the
                   ' show button.
                   Ui.Forms.Stacked_mean.XplotToolStripMenuItem.PerformClick()
                   Assert.True(Xplot.btn_show_prospect_polygon.Enabled)

                   ' The button toggles: the first click plots the five vertices and shows the
                   ' area, relabelling itself "Hide Added Polygon"; the second click empties the
                   ' series and hides the area.
                   Xplot.btn_show_prospect_polygon.PerformClick()
                   Assert.Equal(5, Xplot.Chart2.Series("Prospect_Polygon").Points.Count)
                   Assert.True(Xplot.chart2_ToolStripStatus_Pros_area.Visible)
                   Assert.Equal("Added Polygon Area = 16", Xplot.chart2_ToolStripStatus_Pros_area.Text)
                   Assert.Equal("Hide Added Polygon", Xplot.btn_show_prospect_polygon.Text)
                   Xplot.btn_show_prospect_polygon.PerformClick()
                   Assert.Equal(0, Xplot.Chart2.Series("Prospect_Polygon").Points.Count)
                   Assert.False(Xplot.chart2_ToolStripStatus_Pros_area.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub X6_Drawn_polygon_fills_vertex_grid_and_area_and_resets()
        OpenXplot()
        Ui.Run(Sub()
                   DrawXplotPolygon(2.5, 2.5, 5.5, 5.5)
                   Dim grid = Xplot.DGV_chart2_draw_polygon
                   Assert.Equal(6, grid.RowCount)
                   ' The first and fifth vertices must match in both columns, so the stored
                   ' polygon is closed.
                   Assert.Equal(grid(0, 0).Value, grid(0, 4).Value)
                   Assert.Equal(grid(1, 0).Value, grid(1, 4).Value)
                   Assert.Equal(5, Xplot.Chart2.Series("Drawn_Polygon").Points.Count)
                   ' Width and height are taken from the stored vertices rather than the requested
                   ' 3 by 3 corners, so the area check holds for whatever coordinates were stored.
                   Dim width = Math.Abs(CDbl(grid(0, 1).Value) - CDbl(grid(0, 0).Value)), height = Math.Abs(CDbl(grid(1, 2).Value) - CDbl(grid(1, 1).Value))
                   Assert.True(Xplot.chart2_ToolStripStatus_area.Visible)
                   ' The status text is "Area = " followed by the number, compared to 6 decimal
                   ' places.
                   Assert.Equal(width * height, Double.Parse(Xplot.chart2_ToolStripStatus_area.Text.Replace("Area = ", "")), 6)
                   Assert.Equal(Cursors.Arrow, Xplot.Chart2.Cursor)

                   Xplot.btn_chart2_clear_polygon.PerformClick()
                   Assert.Equal(0, Xplot.Chart2.Series("Drawn_Polygon").Points.Count)
                   Assert.Equal(1, grid.RowCount)
                   Assert.False(Xplot.chart2_ToolStripStatus_area.Visible)

                   ' Draw mode is entered again, and one left click followed by a right click ends
                   ' a polygon with a single vertex.
                   Xplot.btn_chart2_draw_polygon.PerformClick()
                   Dim w = Xplot.Chart2.ClientSize.Width, h = Xplot.Chart2.ClientSize.Height
                   Ui.Click(Xplot.Chart2, w \ 3, h \ 3)
                   Ui.Click(Xplot.Chart2, w \ 2, h \ 3, MouseButtons.Right)
                   ' That one-vertex polygon must leave nothing behind: no points, no vertex rows,
                   ' arrow cursor, draw button visible and area hidden.
                   Assert.Equal(0, Xplot.Chart2.Series("Drawn_Polygon").Points.Count)
                   Assert.Equal(1, grid.RowCount)
                   Assert.Equal(Cursors.Arrow, Xplot.Chart2.Cursor)
                   Assert.True(Xplot.btn_chart2_draw_polygon.Visible)
                   Assert.False(Xplot.chart2_ToolStripStatus_area.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub X7_Highlight_marks_main_chart_points_and_rows_and_clear_restores()
        ' Rotation 30 makes the main chart's plotted coordinates differ from A and B, so the test
        ' matches main-chart points by row index rather than by grid value.
        OpenXplot(main_polygon:=True, rotation:="30")
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' Row colours are recorded before highlighting, because the expected colours
                   ' depend on whether a row was already marked.
                   Dim before = Enumerable.Range(0, 100).Select(Function(i) main_window.DataGridView1.Rows(i).DefaultCellStyle.BackColor).ToArray()
                   DrawXplotPolygon(1.5, 1.5, 5.5, 5.5)
                   Xplot.btn_highlight_on_main_chart1.PerformClick()
                   Dim grid = Xplot.DGV_chart2_draw_polygon
                   ' Vertices 0 and 2 of the drawn rectangle are opposite corners, so their min
                   ' and max give the box bounds.
                   Dim x_low = Math.Min(CDbl(grid(0, 0).Value), CDbl(grid(0, 2).Value)), x_high = Math.Max(CDbl(grid(0, 0).Value), CDbl(grid(0, 2).Value))
                   Dim y_low = Math.Min(CDbl(grid(1, 0).Value), CDbl(grid(1, 2).Value)), y_high = Math.Max(CDbl(grid(1, 0).Value), CDbl(grid(1, 2).Value))
                   ' A row counts as inside when A and B lie strictly within the box; for a box
                   ' near 1.5 to 5.5 that means A and B in 2 to 5.
                   Dim inside = Enumerable.Range(0, 100).Where(Function(i) (i Mod 10) > x_low AndAlso (i Mod 10) < x_high AndAlso (i \ 10) > y_low AndAlso (i \ 10) < y_high).ToList()
                   Assert.NotEmpty(inside)
                   Dim plotted = main_window.Chart1.Series("Input_Data").Points
                   ' Highlighting copies the main-chart positions of exactly those rows, in row
                   ' order, into Chart1's Xplot_selection_points series.
                   Assert.Equal(inside.Select(Function(i) plotted(i).XValue & ";" & plotted(i).YValues(0)), main_window.Chart1.Series("Xplot_selection_points").Points.Select(Function(p) p.XValue & ";" & p.YValues(0)))
                   For i = 0 To 99
                       ' Rows outside keep their colour. Rows inside turn Orange if they were
                       ' GreenYellow before, otherwise Yellow.
                       Dim expected = If(Not inside.Contains(i), before(i), If(before(i) = Color.GreenYellow, Color.Orange, Color.Yellow))
                       Assert.Equal(expected, main_window.DataGridView1.Rows(i).DefaultCellStyle.BackColor)
                   Next
                   ' At least one row must be Orange, so the main polygon and the Xplot polygon
                   ' must overlap.
                   Assert.Contains(Color.Orange, Enumerable.Range(0, 100).Select(Function(i) main_window.DataGridView1.Rows(i).DefaultCellStyle.BackColor))
                   Assert.True(main_window.bt_highlighted_data_sizeplus.Visible AndAlso main_window.pb_highlighted_data_colour.Enabled)

                   Xplot.btn_chart2_clear_polygon.PerformClick()
                   Assert.Equal(0, main_window.Chart1.Series("Xplot_selection_points").Points.Count)
                   For i = 0 To 99
                       ' Clearing keeps GreenYellow rows and sets every other row to White,
                       ' whatever it was before.
                       Assert.Equal(If(before(i) = Color.GreenYellow, Color.GreenYellow, Color.White), main_window.DataGridView1.Rows(i).DefaultCellStyle.BackColor)
                   Next
                   Assert.False(main_window.bt_highlighted_data_sizeplus.Visible)
                   ' Leaves the shared main window back at rotation 0.
                   main_window.tb_rotation_angle.Text = "0"
                   main_window.btn_rotation_angle_apply.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub M8_Highlighted_points_size_and_colour()
        OpenXplot()
        Ui.Run(Sub()
                   ' Drawing the polygon fills Chart1's Xplot_selection_points series whose marker
                   ' size and colour are changed below.
                   DrawXplotPolygon(2.5, 2.5, 5.5, 5.5)
                   Dim main_window = Ui.Forms.Stacked_mean
                   Dim highlight = main_window.Chart1.Series("Xplot_selection_points")
                   Dim size = highlight.MarkerSize
                   main_window.bt_highlighted_data_sizeplus.PerformClick()
                   main_window.bt_highlighted_data_sizeplus.PerformClick()
                   main_window.bt_highlighted_data_sizeminus.PerformClick()
                   ' Two increases and one decrease leave the size at the start plus 1.
                   Assert.Equal(size + 1, highlight.MarkerSize)
                   For i = 1 To 30
                       main_window.bt_highlighted_data_sizeminus.PerformClick()
                   Next
                   ' Thirty decreases must stop at 0 rather than go negative.
                   Assert.Equal(0, highlight.MarkerSize)
               End Sub)
        ' OnClick is not public, so it is called through reflection to raise the control's click.
        ' The Cyan answer is what the asserts below expect.
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.pb_highlighted_data_colour.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ui.Forms.Stacked_mean.pb_highlighted_data_colour, {EventArgs.Empty}), Ui.ChooseColour(Color.Cyan))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' The chosen colour goes to both the highlight series markers and the colour
                   ' box's background.
                   Assert.Equal(Color.Cyan.ToArgb(), main_window.Chart1.Series("Xplot_selection_points").MarkerColor.ToArgb())
                   Assert.Equal(Color.Cyan.ToArgb(), main_window.pb_highlighted_data_colour.BackColor.ToArgb())
                   ' Clears the Xplot polygon, which empties the highlight series on the main
                   ' chart (X7).
                   Xplot.btn_chart2_clear_polygon.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub X8_Data_panel_and_file_name_toggle()
        OpenXplot()
        Ui.Run(Sub()
                   ' The data panel starts collapsed, and each click toggles it.
                   Assert.True(Xplot.Main_SplitContainer_Xplot.Panel2Collapsed)
                   Xplot.btn_xplot_show_hide_data_panel.PerformClick()
                   Assert.False(Xplot.Main_SplitContainer_Xplot.Panel2Collapsed)
                   Xplot.btn_xplot_show_hide_data_panel.PerformClick()
                   Assert.True(Xplot.Main_SplitContainer_Xplot.Panel2Collapsed)

                   ' The label already holds the file path while hidden; the eye item toggles only
                   ' its visibility.
                   Assert.EndsWith("xgrid.txt", Xplot.ToolStripStatusLabel_chart2_filename.Text)
                   Assert.False(Xplot.ToolStripStatusLabel_chart2_filename.Visible)
                   Xplot.Xplot_ToolStripStatus_filename_eye.PerformClick()
                   Assert.True(Xplot.ToolStripStatusLabel_chart2_filename.Visible)
                   Xplot.Xplot_ToolStripStatus_filename_eye.PerformClick()
                   Assert.False(Xplot.ToolStripStatusLabel_chart2_filename.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub X9_Grids_switch_with_consistent_checks_colours_and_styles()
        OpenXplot()
        Ui.Run(Sub()
                   Dim area = Xplot.Chart2.ChartAreas(0)
                   Xplot.Grid_XToolStripMenuItem.PerformClick()
                   ' Grids_XY is checked only while both single-axis grids are on, and it follows
                   ' each single toggle.
                   Assert.Equal({True, False, False}, {area.AxisX.MajorGrid.Enabled, area.AxisY.MajorGrid.Enabled, Xplot.Grids_XYToolStripMenuItem.Checked})
                   Xplot.Grid_YToolStripMenuItem.PerformClick()
                   Assert.Equal({True, True, True}, {area.AxisX.MajorGrid.Enabled, area.AxisY.MajorGrid.Enabled, Xplot.Grids_XYToolStripMenuItem.Checked})
                   Xplot.Grid_XToolStripMenuItem.PerformClick()
                   ' Turning the X grid off also disables its colour item.
                   Assert.Equal({False, True, False, False}, {area.AxisX.MajorGrid.Enabled, area.AxisY.MajorGrid.Enabled, Xplot.Grids_XYToolStripMenuItem.Checked, Xplot.Colour_GridXToolStripMenuItem.Enabled})
                   Xplot.Grids_XYToolStripMenuItem.PerformClick()
                   ' Grids_XY turns on both grids and checks both single items.
                   Assert.Equal({True, True, True, True}, {area.AxisX.MajorGrid.Enabled, area.AxisY.MajorGrid.Enabled, Xplot.Grid_XToolStripMenuItem.Checked, Xplot.Grid_YToolStripMenuItem.Checked})
                   Xplot.Dot_LS_TSMI.PerformClick()
                   ' The dot line style applies to the Y grid, among others.
                   Assert.Equal(Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot, area.AxisY.MajorGrid.LineDashStyle)
               End Sub)
        ' Order matters: X is set to Red, then XY sets both axes to Green, then X is set to Blue,
        ' so X ends Blue and Y stays Green.
        Ui.RunAnswering(Sub() Xplot.Colour_GridXToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Red))
        Ui.RunAnswering(Sub() Xplot.Colour_GridsXYToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Green))
        Ui.RunAnswering(Sub() Xplot.Colour_GridXToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Blue))
        Ui.Run(Sub()
                   Dim area = Xplot.Chart2.ChartAreas(0)
                   Assert.Equal({Color.Blue.ToArgb(), Color.Green.ToArgb()}, {area.AxisX.MajorGrid.LineColor.ToArgb(), area.AxisY.MajorGrid.LineColor.ToArgb()})
                   Xplot.Grids_XYToolStripMenuItem.PerformClick()
                   ' With both grids on, Grids_XY turns both off and disables the line-style menu.
                   Assert.Equal({False, False, False}, {area.AxisX.MajorGrid.Enabled, area.AxisY.MajorGrid.Enabled, Xplot.GridLineStyleToolStripMenuItem.Enabled})
               End Sub)
    End Sub

    <Fact>
    Public Sub X10_Marker_and_line_items_change_their_series()
        OpenXplot()
        Ui.Run(Sub()
                   Dim series = Xplot.Chart2.Series
                   Xplot.SP_Type_Diamond.PerformClick()
                   Xplot.OP_Type_Cross.PerformClick()
                   Xplot.DP_Type_Dot.PerformClick()
                   Xplot.AP_Type_DashDot.PerformClick()
                   Assert.Equal(Windows.Forms.DataVisualization.Charting.MarkerStyle.Diamond, series("Inside_Polygon").MarkerStyle)
                   Assert.Equal(Windows.Forms.DataVisualization.Charting.MarkerStyle.Cross, series("Outside_Polygon").MarkerStyle)
                   Assert.Equal(Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot, series("Drawn_Polygon").BorderDashStyle)
                   Assert.Equal(Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot, series("Prospect_Polygon").BorderDashStyle)
                   Dim sizes = {series("Inside_Polygon").MarkerSize, series("Outside_Polygon").MarkerSize, series("Drawn_Polygon").BorderWidth, series("Prospect_Polygon").BorderWidth}
                   ' One step on each item moves its series by exactly 1, up for SP and DP and
                   ' down for OP and AP.
                   For Each item In {Xplot.SP_Size_plus, Xplot.OP_Size_minus, Xplot.DP_Size_plus, Xplot.AP_Size_minus}
                       item.PerformClick()
                   Next
                   Assert.Equal({sizes(0) + 1, sizes(1) - 1, sizes(2) + 1, sizes(3) - 1}, {series("Inside_Polygon").MarkerSize, series("Outside_Polygon").MarkerSize, series("Drawn_Polygon").BorderWidth, series("Prospect_Polygon").BorderWidth})
                   For Each item In {Xplot.SP_Size_minus, Xplot.OP_Size_minus, Xplot.DP_Size_minus, Xplot.AP_Size_minus}
                       ' Thirty steps down must bottom out at 0 for all four sizes.
                       For i = 1 To 30
                           item.PerformClick()
                       Next
                   Next
                   Assert.Equal({0, 0, 0, 0}, {series("Inside_Polygon").MarkerSize, series("Outside_Polygon").MarkerSize, series("Drawn_Polygon").BorderWidth, series("Prospect_Polygon").BorderWidth})
               End Sub)
        Ui.RunAnswering(Sub() Xplot.SP_Colour.PerformClick(), Ui.ChooseColour(Color.Red))
        Ui.RunAnswering(Sub() Xplot.OP_Colour.PerformClick(), Ui.ChooseColour(Color.Green))
        Ui.RunAnswering(Sub() Xplot.DP_Colour.PerformClick(), Ui.ChooseColour(Color.Blue))
        Ui.RunAnswering(Sub() Xplot.AP_Colour.PerformClick(), Ui.ChooseColour(Color.Olive))
        Ui.Run(Sub()
                   Dim series = Xplot.Chart2.Series
                   Assert.Equal(Color.Red.ToArgb(), series("Inside_Polygon").MarkerColor.ToArgb())
                   ' The inside-points colour also recolours the main chart's Drawn_Polygon
                   ' series.
                   Assert.Equal(Color.Red.ToArgb(), Ui.Forms.Stacked_mean.Chart1.Series("Drawn_Polygon").Color.ToArgb())
                   Assert.Equal(Color.Green.ToArgb(), series("Outside_Polygon").MarkerColor.ToArgb())
                   Assert.Equal(Color.Blue.ToArgb(), series("Drawn_Polygon").Color.ToArgb())
                   ' The drawn-polygon colour also recolours the main chart's highlight markers.
                   Assert.Equal(Color.Blue.ToArgb(), Ui.Forms.Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerColor.ToArgb())
                   Assert.Equal(Color.Olive.ToArgb(), series("Prospect_Polygon").Color.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub X11_Axis_colours_fonts_and_title_colour()
        OpenXplot()
        Dim title_font As New Font(FontFamily.GenericSerif, 14)
        Dim label_font As New Font(FontFamily.GenericSansSerif, 6)
        Ui.Run(Sub()
                   ' A title is added first, because the chart-title colour and font items only
                   ' work once a title exists.
                   Xplot.btn_chart2_add_title.PerformClick()
                   Xplot.tb_chart2_title.Text = "Title"
                   Xplot.btn_chart_title_add_ok.PerformClick()
               End Sub)
        ' Order matters: both axes are set to Red, then Y to Green, then X to Blue, so neither
        ' axis keeps Red.
        Ui.RunAnswering(Sub() Xplot.Colour_AxesXYToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Red))
        Ui.RunAnswering(Sub() Xplot.Colour_AxisYToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Green))
        Ui.RunAnswering(Sub() Xplot.Colour_AxisXToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Blue))
        Ui.RunAnswering(Sub() Xplot.Colour_ChartTitleToolStripMenuItem.PerformClick(), Ui.ChooseColour(Color.Orange))
        Ui.RunAnswering(Sub() Xplot.AxesTitleFont.PerformClick(), Ui.ChooseFont(title_font))
        Ui.RunAnswering(Sub() Xplot.AxesTickLabelFont.PerformClick(), Ui.ChooseFont(label_font))
        Ui.RunAnswering(Sub() Xplot.ChartTitleFont.PerformClick(), Ui.ChooseFont(title_font))
        Ui.Run(Sub()
                   Dim area = Xplot.Chart2.ChartAreas(0)
                   ' The X colour covers the axis line, its tick labels and its title.
                   Assert.Equal({Color.Blue.ToArgb(), Color.Blue.ToArgb(), Color.Blue.ToArgb()}, {area.AxisX.LineColor.ToArgb(), area.AxisX.LabelStyle.ForeColor.ToArgb(), area.AxisX.TitleForeColor.ToArgb()})
                   Assert.Equal({Color.Green.ToArgb(), Color.Green.ToArgb()}, {area.AxisY.MajorTickMark.LineColor.ToArgb(), area.AxisY.TitleForeColor.ToArgb()})
                   Assert.Equal(Color.Orange.ToArgb(), Xplot.Chart2.Titles(0).ForeColor.ToArgb())
                   ' The axes title font applies to both axis titles, the tick label font to both
                   ' label styles, and the chart title font to the title, giving sizes 14, 14, 6,
                   ' 6 and 14.
                   Assert.Equal({14.0F, 14.0F, 6.0F, 6.0F, 14.0F}, {area.AxisX.TitleFont.Size, area.AxisY.TitleFont.Size, area.AxisX.LabelStyle.Font.Size, area.AxisY.LabelStyle.Font.Size, Xplot.Chart2.Titles(0).Font.Size})
               End Sub)
    End Sub
End Class

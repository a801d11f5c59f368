Imports Stacked_Mean

Public Class MainWindowTests

    ''' <summary>
    ''' Formats each point of the Input_Data series as "X;Y" from its first Y value, so a whole plot
    ''' can be compared with one string array in the order the points were added.
    ''' </summary>
    Private Shared Function PlottedPoints(main_window As Stacked_Mean.Stacked_mean) As String()
        Return main_window.Chart1.Series("Input_Data").Points.Select(Function(p) p.XValue & ";" & p.YValues(0)).ToArray()
    End Function

    <Fact>
    Public Sub M1_Start_opens_the_main_window()
        Ui.Run(Sub()
                   ' Forms returns the program's default instances, so this is the one main window
                   ' shown at startup, and every test in the run shares it.
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.True(main_window.Visible)
                   Assert.Equal("Stacked Mean", main_window.Text)
                   Assert.Equal(CheckState.Checked, main_window.ToolStripMenu_Black.CheckState)
                   Assert.Equal(main_window.Font, main_window.my_font)
               End Sub)
    End Sub

    <Fact>
    Public Sub M2_Open_fills_grid_combos_labels_and_logs_bad_lines()
        ' The header and rows mix comma, space and tab separators. The fourth file line has a
        ' non-numeric first field and the sixth has two fields instead of three, so only the
        ' second, third and fifth lines become rows.
        Dim file_name = Ui.DataFile("wells.txt", "Depth,GR Res", "100,50,2", "110 60 3", "x,1,2", "120" & vbTab & "70" & vbTab & "4", "130,80")
        Ui.OpenData(file_name)
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' There are four grid rows: the three accepted lines plus one more row at the
                   ' end. Column in SimpleOperationTests leaves out that same row by reading only
                   ' RowCount - 1 rows.
                   Assert.Equal(4, main_window.DataGridView1.RowCount)
                   Assert.Equal({"Depth", "GR", "Res"}, main_window.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                   ' Column 0, row 1 is the second accepted line, read from the space-separated
                   ' "110 60 3", and the cell holds text, not a number.
                   Assert.Equal("110", main_window.DataGridView1(0, 1).Value)
                   Assert.Equal("Depth", main_window.cb_xaxis.SelectedItem)
                   Assert.Equal("GR", main_window.cb_yaxis.SelectedItem)
                   Assert.Equal(1, main_window.cb_yaxis_xplot.SelectedIndex)
                   Assert.Equal(file_name, main_window.ToolStripStatusLabel_filename.Text)
                   Assert.Equal("wells", main_window.lbl_FileName_without_Extension.Text)
                   Assert.Equal(3, main_window.ToolStripProgressBar1.Maximum)
                   Assert.True(main_window.XplotToolStripMenuItem.Enabled)
                   Dim log = Ui.Forms.Input_loading_data_error_lines_log
                   Assert.True(log.Visible)
                   Assert.Equal("Line 4: x,1,2" & vbCrLf & "Line 6: 130,80" & vbCrLf, log.rtb_loading_error_display.Text)
                   ' The log is closed so it is not left open for later tests that share the same
                   ' forms.
                   log.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub M3_Main_chart_plots_columns_rotated_and_refuses_text_angle()
        ' The file has three columns, A, B and C, so by default column A is plotted on X and
        ' column B on Y.
        Ui.OpenData(Ui.DataFile("rotate.txt", "A B C", "1 10 5", "2 20 6", "3 30 7"))
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"1;10", "2;20", "3;30"}, PlottedPoints(main_window))
                   Assert.Equal("1", main_window.lbl_xaxis_min.Text)
                   Assert.Equal("3", main_window.lbl_xaxis_max.Text)

                   main_window.cb_yaxis.SelectedIndex = 2
                   Assert.Equal({"1;5", "2;6", "3;7"}, PlottedPoints(main_window))
                   Assert.Equal("C", main_window.Chart1.ChartAreas(0).AxisY.Title)

                   ' A 90 degree rotation maps (x, y) to (-y, x): (1, 5) becomes (-5, 1), so the X
                   ' range becomes -7 to -5.
                   main_window.tb_rotation_angle.Text = "90"
                   main_window.btn_rotation_angle_apply.PerformClick()
                   ' Rounding to 9 places hides the tiny remainders left by the floating-point
                   ' sine and cosine of 90 degrees.
                   Assert.Equal({"-5;1", "-6;2", "-7;3"}, main_window.Chart1.Series("Input_Data").Points.Select(Function(p) Math.Round(p.XValue, 9) & ";" & Math.Round(p.YValues(0), 9)))
                   Assert.Equal("-7", main_window.lbl_xaxis_min.Text)
                   Assert.Equal("-5", main_window.lbl_xaxis_max.Text)
                   ' Only the text is set here. The click runs through RunAnswering because it
                   ' raises a modal message box that must be answered from the timer.
                   main_window.tb_rotation_angle.Text = "abc"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.btn_rotation_angle_apply.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"Non Numeric Value Entered: Please enter numeric value only."}, messages)
                   ' The rejected text leaves the previous angle of 90 in place.
                   Assert.Equal(90.0, main_window.rotation_angle)
                   ' Text in parentheses is read as negative, so "(45)" gives -45.
                   main_window.tb_rotation_angle.Text = "(45)"
                   main_window.btn_rotation_angle_apply.PerformClick()
                   Assert.Equal(-45.0, main_window.rotation_angle)
                   ' Setting the angle back to 0 leaves the shared main window unrotated for the
                   ' tests that follow.
                   main_window.tb_rotation_angle.Text = "0"
                   main_window.btn_rotation_angle_apply.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub M4_Theme_checks_one_item_and_recolours_charts_and_windows()
        Ui.OpenData(Ui.DataFile("theme.txt", "A B", "1 2", "3 4"))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' Choosing a theme unchecks the other two theme items and recolours both
                   ' charts.
                   main_window.ToolStripMenu_AntiqueWhite.PerformClick()
                   Assert.Equal({CheckState.Unchecked, CheckState.Checked, CheckState.Unchecked}, {main_window.ToolStripMenu_Black.CheckState, main_window.ToolStripMenu_AntiqueWhite.CheckState, main_window.ToolStripMenu_White.CheckState})
                   For Each main_chart In {main_window.Chart1, main_window.Chart2_ratio_curve}
                       Assert.Equal(Color.AntiqueWhite, main_chart.BackColor)
                       Assert.Equal(Color.AntiqueWhite, main_chart.ChartAreas(0).BackColor)
                       Assert.Equal(Color.Black, main_chart.ChartAreas(0).AxisY.LabelStyle.ForeColor)
                   Next
                   ' The base-level edit form opened from this menu takes the current theme colour
                   ' as its back colour.
                   main_window.EditBGToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.AntiqueWhite, Ui.Forms.Form_Edit_Water_Base_Level.BackColor)
                   Ui.Forms.Form_Edit_Water_Base_Level.Close()

                   main_window.ToolStripMenu_Black.PerformClick()
                   Assert.Equal({CheckState.Checked, CheckState.Unchecked, CheckState.Unchecked}, {main_window.ToolStripMenu_Black.CheckState, main_window.ToolStripMenu_AntiqueWhite.CheckState, main_window.ToolStripMenu_White.CheckState})
                   Assert.Equal(Color.Black, main_window.Chart1.ChartAreas(0).BackColor)
                   ' On the Black theme the ratio chart's axis lines are drawn in white.
                   Assert.Equal(Color.White, main_window.Chart2_ratio_curve.ChartAreas(0).AxisX.LineColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub M5_Polygon_on_main_chart_marks_rows_inside_and_shows_area()
        ' There are 100 rows on a 10 by 10 grid: row i has X = i Mod 10 and Y = i \ 10, so row 37
        ' is (7, 3).
        Dim lines As New List(Of String) From {"X Y"}
        For i = 0 To 99
            lines.Add((i Mod 10) & " " & (i \ 10))
        Next
        Ui.OpenData(Ui.DataFile("grid.txt", lines.ToArray()))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Dim chart = main_window.Chart1
                   ' Row 100 lies just past the last data row (rows 0 to 99), and the grid is
                   ' expected to refuse editing there.
                   main_window.DataGridView1.CurrentCell = main_window.DataGridView1(0, 100)
                   Assert.False(main_window.DataGridView1.BeginEdit(True))
                   main_window.btn_chart1_draw_polygon.PerformClick()
                   ' DrawRectangle converts the corners from axis values to pixels, clicks them in
                   ' turn and closes the polygon with a right click.
                   Ui.DrawRectangle(chart, 2.5, 2.5, 6.5, 6.5)

                   Dim corners = chart.Series("Drawn_Polygon").Points
                   ' There are five points: the four clicked corners and the first corner repeated
                   ' to close the ring, which the next line checks.
                   Assert.Equal(5, corners.Count)
                   Assert.Equal(corners(0).XValue, corners(4).XValue)
                   ' Bounds are taken from opposite corners 0 and 2 as actually stored, since
                   ' pixel rounding moves them slightly off 2.5 and 6.5.
                   Dim x_low = Math.Min(corners(0).XValue, corners(2).XValue), x_high = Math.Max(corners(0).XValue, corners(2).XValue)
                   Dim y_low = Math.Min(corners(0).YValues(0), corners(2).YValues(0)), y_high = Math.Max(corners(0).YValues(0), corners(2).YValues(0))
                   Dim inside_count = 0
                   For i = 0 To 99
                       ' Strict bounds near 2.5 and 6.5 keep X and Y from 3 to 6, which puts 16
                       ' rows inside, with no row lying on an edge.
                       Dim inside = (i Mod 10) > x_low AndAlso (i Mod 10) < x_high AndAlso (i \ 10) > y_low AndAlso (i \ 10) < y_high
                       If inside Then inside_count += 1
                       Assert.Equal(inside, main_window.point_inside_status(i) <> 0)
                       Assert.Equal(If(inside, Color.GreenYellow, Color.White), main_window.DataGridView1.Rows(i).DefaultCellStyle.BackColor)
                   Next
                   ' The range check guards against a polygon that caught no rows or all of them,
                   ' which would make the per-row checks prove nothing.
                   Assert.InRange(inside_count, 1, 99)
                   Assert.Equal(inside_count, main_window.no_of_points_inside_polygon)
                   Assert.True(main_window.chart1_ToolStripStatus_area.Visible)
                   ' The label reads "Area = " followed by the number. It must match the width
                   ' times height of the drawn rectangle to 6 places, for example 4 × 4 = 16 when
                   ' the corners land exactly.
                   Dim area = Double.Parse(main_window.chart1_ToolStripStatus_area.Text.Replace("Area = ", ""))
                   Assert.Equal((x_high - x_low) * (y_high - y_low), area, 6)
                   Assert.Equal(Cursors.Arrow, chart.Cursor)

                   ' Clearing removes the drawn points, resets every row's inside status and the
                   ' count, restores the white row colour and hides the area label.
                   main_window.btn_chart1_clear_polygon.PerformClick()
                   Assert.Equal(0, chart.Series("Drawn_Polygon").Points.Count)
                   Assert.All(main_window.point_inside_status, Sub(status) Assert.Equal(0, status))
                   Assert.Equal(0, main_window.no_of_points_inside_polygon)
                   Assert.Equal(Color.White, main_window.DataGridView1.Rows(55).DefaultCellStyle.BackColor)
                   Assert.False(main_window.chart1_ToolStripStatus_area.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub M6_Added_polygon_needs_three_rows_of_numbers()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   ' Only two rows are entered, one short of the three rows a polygon needs.
                   Dim polygon_grid = Ui.Forms.Stacked_mean.DGV_Add_Prospect_Polygon
                   polygon_grid.Rows.Clear()
                   polygon_grid.Rows.Add("0", "0")
                   polygon_grid.Rows.Add("4", "0")
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.btn_add_prospect_polygon.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"Polygon Could Not Be Added: Please enter at least three rows of numeric X and Y values."}, messages)
                   Assert.False(main_window.prospect_polygon)
                   ' Adding (4, 4) and a closing (0, 0) gives four numeric rows, enough for the
                   ' polygon to be added.
                   main_window.DGV_Add_Prospect_Polygon.Rows.Add("4", "4")
                   main_window.DGV_Add_Prospect_Polygon.Rows.Add("0", "0")
                   main_window.btn_add_prospect_polygon.PerformClick()
                   Assert.True(main_window.prospect_polygon)
               End Sub)
    End Sub

    <Fact>
    Public Sub M7_Reference_ratio_curves_load_and_delete()
        Dim curve_file = Ui.DataFile("curve_three.txt", "TWT Ratio", "100 1.5", "200 2.5")
        ' The same file is loaded into slot 3 and then slot 1. Each load opens a file dialog,
        ' which ChooseFile answers.
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.TSMI_load_ratio_curve3.PerformClick(), Ui.ChooseFile(curve_file))
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.TSMI_load_ratio_curve1.PerformClick(), Ui.ChooseFile(curve_file))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"100;1.5", "200;2.5"}, main_window.Chart2_ratio_curve.Series("reference_ratio_curve3").Points.Select(Function(p) p.XValue & ";" & p.YValues(0)))
                   ' Slot 1 plots into the series named reference_ratio_curve, without a number
                   ' suffix.
                   Assert.Equal(2, main_window.Chart2_ratio_curve.Series("reference_ratio_curve").Points.Count)
                   Assert.Equal("curve_three.txt", main_window.lbl_ratio_curve3_filename.Text)
                   Assert.True(main_window.btn_delete_reference_ratio_curve3.Enabled)

                   ' Deleting a curve clears that slot's series and file name label and disables
                   ' its delete button.
                   main_window.btn_delete_reference_ratio_curve3.PerformClick()
                   main_window.btn_delete_reference_ratio_curve.PerformClick()
                   Assert.Equal(0, main_window.Chart2_ratio_curve.Series("reference_ratio_curve3").Points.Count)
                   Assert.Equal("", main_window.lbl_ratio_curve3_filename.Text)
                   Assert.False(main_window.btn_delete_reference_ratio_curve3.Enabled)
                   Assert.False(main_window.btn_delete_reference_ratio_curve.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub M9_BG_pick_curve_colour()
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.btn_BG_pick_curve_colour.PerformClick(), Ui.ChooseColour(Color.Orange))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' Colours are compared by ToArgb because Color equality also compares how a
                   ' colour was made, so a named colour and the same ARGB value need not be equal.
                   Assert.Equal(Color.Orange.ToArgb(), main_window.btn_BG_pick_curve_colour.BackColor.ToArgb())
                   Assert.Equal(Color.Orange.ToArgb(), main_window.Chart1.Series("Background Pick").Color.ToArgb())
               End Sub)
    End Sub
End Class

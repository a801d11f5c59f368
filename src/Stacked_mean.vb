''' <summary>
''' Main window: loads the data table, plots two of its columns on Chart1 and the stacked-mean ratio
''' curve on Chart2_ratio_curve, and opens the other windows, which read it through its default
''' instance.
''' </summary>
Public Class Stacked_mean
    ''' <summary>The window's font at start; the font dialogs of other windows open with it.</summary>
    Public my_font As Font
    ''' <summary>Rotation of the main chart in degrees.</summary>
    Public rotation_angle As Double
    Public no_of_points_inside_polygon As Integer
    ''' <summary>One entry per data row; 0 means outside the polygon drawn on Chart1.</summary>
    Public point_inside_status() As Integer
    Public prospect_polygon As Boolean

    ''' <summary>
    ''' my_font keeps the window's font from before any change so that other windows can open their
    ''' font dialogs with it. main_charts_colour then applies whichever theme item is checked at
    ''' start, or white with black axes if none is checked.
    ''' </summary>
    Private Sub Stacked_mean_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        my_font = Me.Font
        Call main_charts_colour()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Dim openfile_dialog As New OpenFileDialog()
        With openfile_dialog
            .FileName = ""
            .Title = "Please Select a Data File"
            .Filter = "Text File|*.txt|All Files|*.*"
            .FilterIndex = 1
        End With
        ' Only OK loads a file. Cancelling leaves the grid, charts and polygon state as they were.
        If openfile_dialog.ShowDialog() = DialogResult.OK Then
            Call load_data_file(openfile_dialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' First line: column names. Other lines: numbers, separated by tabs, commas or spaces. A line
    ''' with another field count or a field that is not a number is listed in the loading log.
    ''' </summary>
    Private Sub load_data_file(file_name As String)
        Try
            ' Empty entries are removed, so any run of commas, spaces or tabs counts as one
            ' separator. For example, "1, 2" and "1  2" both give the two fields "1" and "2". The
            ' comma also means a decimal comma from the current culture cannot be read as part of
            ' a number.
            Dim myCharacters As String() = New String() {",", " ", vbTab}
            Dim file_lines As String() = IO.File.ReadAllLines(file_name)
            Dim column_names As String() = file_lines(0).Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)
            Dim error_lines As String = ""
            Dim value As Double
            Dim i As Integer

            ' The DataSource is cleared first because a data-bound DataGridView refuses
            ' Rows.Clear. After this, the grid is always filled by hand from the file.
            DataGridView1.DataSource = Nothing
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            For Each column_name As String In column_names
                DataGridView1.Columns.Add(column_name, column_name)
            Next
            For i = 1 To file_lines.Length - 1
                Dim fields As String() = file_lines(i).Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)
                ' A row is kept only if it has as many fields as the header and every field parses
                ' as a Double; the parsed value is thrown away. Rows are stored as strings, and
                ' Chartplot converts them implicitly when it multiplies them. For example, with
                ' the header "X Y", the line "3 4.5" is kept and the line "3" is logged.
                If fields.Length = column_names.Length AndAlso fields.All(Function(field) Double.TryParse(field, value)) Then
                    DataGridView1.Rows.Add(fields)
                Else
                    error_lines = error_lines & "Line " & (i + 1) & ": " & file_lines(i) & vbCrLf
                End If
            Next

            ToolStripStatusLabel_filename.Text = file_name
            lbl_FileName_without_Extension.Text = IO.Path.GetFileNameWithoutExtension(file_name)
            ' RowCount includes the grid's blank new row, so RowCount - 1 is the number of data
            ' rows. For the same reason, every loop over data rows in this file stops at RowCount
            ' - 2.
            ToolStripProgressBar1.Maximum = DataGridView1.RowCount - 1

            For Each combo As ComboBox In {cb_xaxis, cb_yaxis, cb_xaxis_xplot, cb_yaxis_xplot}
                combo.Items.Clear()
                combo.Items.AddRange(column_names)
            Next
            ' Selecting the X and Y columns plots them (cb_axis_SelectedIndexChanged).
            cb_xaxis.SelectedIndex = 0
            ' With a single-column file, Math.Min(1, 0) gives 0, so X and Y both plot that one
            ' column.
            cb_yaxis.SelectedIndex = Math.Min(1, column_names.Length - 1)
            cb_xaxis_xplot.SelectedIndex = 0
            cb_yaxis_xplot.SelectedIndex = Math.Min(1, column_names.Length - 1)

            ' This must run after the rows are added: it also ReDims point_inside_status to the
            ' new row count, and Chart1_MouseDown indexes that array by row.
            Call clear_chart1_polygon()
            ' Highlights placed by the Xplot window refer to the old data, so they are removed
            ' together with their size and colour controls.
            Chart1.Series("Xplot_selection_points").Points.Clear()
            For Each highlight_control As Control In {bt_highlighted_data_sizeplus, bt_highlighted_data_sizeminus, pb_highlighted_data_colour}
                highlight_control.Enabled = False
                highlight_control.Visible = False
            Next

            ' These windows are enabled after any load that gets past the header line, even if
            ' every data line was rejected.
            For Each window_item As ToolStripMenuItem In {XplotToolStripMenuItem, SimpleOperationToolStripMenuItem, MultiChartToolStripMenuItem, BGReferencePlotToolStripMenuItem, EditBGToolStripMenuItem, EditOS1ToolStripMenuItem, EditOS2ToolStripMenuItem}
                window_item.Enabled = True
            Next

            ' The log window's text is replaced, not appended, and the window is shown only when
            ' at least one line was rejected.
            If error_lines <> "" Then
                Input_loading_data_error_lines_log.rtb_loading_error_display.Text = error_lines
                Input_loading_data_error_lines_log.Show()
            End If
        Catch myException As Exception
            ' Setting SelectedIndex above runs cb_axis_SelectedIndexChanged and so Chartplot
            ' synchronously. An exception thrown while plotting therefore also lands here and is
            ' reported as a file that could not be opened.
            MsgBox("Error message:" & vbCrLf & "         The file specified could not be opened." &
                   vbCrLf & vbCrLf & myException.Message, MsgBoxStyle.OkOnly, "File Could Not Be Opened!")
        End Try
    End Sub

    ''' <summary>
    ''' Plots every data row's X and Y columns on Chart1, rotated by rotation_angle the same way the
    ''' Xplot highlight places its points, and writes the X range into lbl_xaxis_min and
    ''' lbl_xaxis_max.
    ''' </summary>
    Public Sub Chartplot()
        ' SelectedItem holds the column names added by load_data_file. They are also the grid
        ' column names, so DataGridView1.Item looks the cells up by them.
        Dim x_column As String = cb_xaxis.SelectedItem
        Dim y_column As String = cb_yaxis.SelectedItem
        Dim txt_x1, txt_y1 As Double
        Dim x_values As New List(Of Double)
        Dim j As Integer

        Chart1.Series("Input_Data").Points.Clear()
        ' One point is added per data row, in row order. Point j of Input_Data therefore matches
        ' grid row j, which Chart1_MouseDown relies on when it tests points against the polygon.
        For j = 0 To DataGridView1.RowCount - 2
            ' This is a counterclockwise rotation about the origin by rotation_angle degrees. For
            ' example, at 90 degrees the row (X 1, Y 0) gives txt_x1 = 1·cos 90° − 0 = 0 and
            ' txt_y1 = 1·sin 90° + 0 = 1. The string cell values are converted to Double using the
            ' current culture.
            txt_x1 = DataGridView1.Item(x_column, j).Value * Math.Cos(rotation_angle * Math.PI / 180) - DataGridView1.Item(y_column, j).Value * Math.Sin(rotation_angle * Math.PI / 180)
            txt_y1 = DataGridView1.Item(x_column, j).Value * Math.Sin(rotation_angle * Math.PI / 180) + DataGridView1.Item(y_column, j).Value * Math.Cos(rotation_angle * Math.PI / 180)
            Chart1.Series("Input_Data").Points.AddXY(txt_x1, txt_y1)
            x_values.Add(txt_x1)
        Next

        Chart1.ChartAreas(0).AxisX.Title = x_column
        Chart1.ChartAreas(0).AxisY.Title = y_column
        ' With no data rows, the labels keep the previous file's range. plot_level_on_BG_Reference
        ' parses these labels back.
        If x_values.Count > 0 Then
            ' The minimum and maximum are of the rotated X values, rounded to 8 significant digits
            ' in the current culture. This is the same culture Double.Parse uses when
            ' plot_level_on_BG_Reference reads them back.
            lbl_xaxis_min.Text = x_values.Min.ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
            lbl_xaxis_max.Text = x_values.Max.ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
        End If
    End Sub

    Private Sub cb_axis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_xaxis.SelectedIndexChanged, cb_yaxis.SelectedIndexChanged
        ' During a load, cb_xaxis is set while cb_yaxis is still -1, so nothing plots. Setting
        ' cb_yaxis then plots once.
        If cb_xaxis.SelectedIndex >= 0 And cb_yaxis.SelectedIndex >= 0 Then
            Call Chartplot()
        End If
    End Sub

    Private Sub btn_rotation_angle_apply_Click(sender As Object, e As EventArgs) Handles btn_rotation_angle_apply.Click
        If Not IsNumeric(tb_rotation_angle.Text) Then
            MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical, "Non Numeric Value Entered")
            Exit Sub
        End If
        ' The angle is absolute, not added to the previous one: applying 30 twice leaves the chart
        ' at 30 degrees. The drawn polygon and point_inside_status are not recomputed here.
        rotation_angle = CDbl(tb_rotation_angle.Text)
        Call Chartplot()
    End Sub

    ''' <summary>
    ''' The stacked mean is the running mean of the plotted Y values taken in order of increasing X;
    ''' each point of Stkd_mean_by_BG is that mean divided by the BG level.
    ''' </summary>
    Public Sub plot_ratio_curve(ByVal bg As Double)
        ' The points come from the plotted, already rotated series, so the curve follows
        ' rotation_angle. OrderBy is stable, so points with equal X keep their plot order.
        Dim sorted_points = Chart1.Series("Input_Data").Points.OrderBy(Function(point) point.XValue).ToList()
        Dim stacked_sum As Double = 0
        Dim i As Integer

        Chart2_ratio_curve.Series("Stkd_mean_by_BG").Points.Clear()
        For i = 0 To sorted_points.Count - 1
            stacked_sum = stacked_sum + sorted_points(i).YValues(0)
            ' Worked example: Y values 2, 4, 6 in X order with bg = 2 give sums 2, 6, 12, means 2,
            ' 3, 4 and ratios 1, 1.5, 2. With bg = 0, Double division gives Infinity, or NaN where
            ' the running sum is 0.
            Chart2_ratio_curve.Series("Stkd_mean_by_BG").Points.AddXY(sorted_points(i).XValue, stacked_sum / (i + 1) / bg)
        Next
        ' The axis title is the X column name, although the X values are rotated whenever
        ' rotation_angle is not 0.
        Chart2_ratio_curve.ChartAreas(0).AxisX.Title = cb_xaxis.SelectedItem
        Chart2_ratio_curve.ChartAreas(0).AxisY.Title = "Stacked Mean / BG"
    End Sub

    Public Sub OS1_plot_on_BG_Reference(ByVal level As Double)
        Call plot_level_on_BG_Reference("Picked_OS1", level)
    End Sub

    Public Sub OS2_plot_on_BG_Reference(ByVal level As Double)
        Call plot_level_on_BG_Reference("Picked_OS2", level)
    End Sub

    ''' <summary>
    ''' A picked level on the BG Reference Plot: a flat line across the main chart's X range.
    ''' </summary>
    Private Sub plot_level_on_BG_Reference(series_name As String, level As Double)
        ' This draws into BG_Reference_form's default instance. It needs Chartplot to have written
        ' numbers into lbl_xaxis_min and lbl_xaxis_max, because Double.Parse throws on text that
        ' is not a number.
        BG_Reference_form.Chart1_BG_Reference.Series(series_name).Points.Clear()
        BG_Reference_form.Chart1_BG_Reference.Series(series_name).Points.AddXY(Double.Parse(lbl_xaxis_min.Text), level)
        BG_Reference_form.Chart1_BG_Reference.Series(series_name).Points.AddXY(Double.Parse(lbl_xaxis_max.Text), level)
    End Sub

    '#################################################################################
    'polygon selection on Chart1

    Private Sub btn_chart1_draw_polygon_Click(sender As Object, e As EventArgs) Handles btn_chart1_draw_polygon.Click
        ' The Cross cursor is the drawing-mode flag read by MouseDown.
        Chart1.Series("Drawn_Polygon").Points.Clear()
        Chart1.Cursor = Cursors.Cross
    End Sub

    ''' <summary>
    ''' Left clicks add vertices; a right click with three or more vertices closes the polygon and
    ''' marks the data rows inside it.
    ''' </summary>
    Private Sub Chart1_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDown
        ' Outside drawing mode, clicks on Chart1 do nothing here.
        If Chart1.Cursor <> Cursors.Cross Then Exit Sub
        Dim polygon_points = Chart1.Series("Drawn_Polygon").Points
        If e.Button = MouseButtons.Left Then
            ' The click is converted from pixels to axis values, the same coordinates as the
            ' rotated Input_Data points.
            polygon_points.AddXY(Chart1.ChartAreas(0).AxisX.PixelPositionToValue(e.X), Chart1.ChartAreas(0).AxisY.PixelPositionToValue(e.Y))
        ElseIf e.Button = MouseButtons.Right And polygon_points.Count >= 3 Then
            ' The first vertex is repeated, as wn_PnPoly and area_calculation need.
            polygon_points.AddXY(polygon_points(0).XValue, polygon_points(0).YValues(0))
            ' The arrays include the repeated closing vertex, so they hold one more entry than
            ' there are vertices. For example, a triangle gives 4 entries.
            Dim polygon_x() As Double = polygon_points.Select(Function(point) point.XValue).ToArray()
            Dim polygon_y() As Double = polygon_points.Select(Function(point) point.YValues(0)).ToArray()
            Dim i As Integer

            ' Row i and Input_Data point i are the same data row, as Chartplot adds them in order.
            ' point_inside_status was sized to this row count by clear_chart1_polygon.
            For i = 0 To DataGridView1.RowCount - 2
                ' PointF holds Singles, so the Double coordinates are narrowed before the test.
                Dim data_point As New PointF(Chart1.Series("Input_Data").Points(i).XValue, Chart1.Series("Input_Data").Points(i).YValues(0))
                point_inside_status(i) = wn_PnPoly(data_point, polygon_x, polygon_y)
                ' Rows inside the polygon are coloured; every other row is reset to white, so the
                ' previous selection does not linger.
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = If(point_inside_status(i) <> 0, Color.GreenYellow, Color.White)
            Next
            DataGridView1.Refresh()
            ' A nonzero status counts as inside. This count is what other windows can read through
            ' the default instance.
            no_of_points_inside_polygon = point_inside_status.Count(Function(status) status <> 0)

            ' The last index of the arrays, less one, as Xplot passes it.
            Dim drawn_polygon_area As Double = calculate_area.area_calculation(polygon_x, polygon_y, polygon_x.Length - 2)
            ' G12 gives up to 12 significant digits in the current culture.
            chart1_ToolStripStatus_area.Text = "Area = " & drawn_polygon_area.ToString("G12", Globalization.NumberFormatInfo.CurrentInfo)
            chart1_ToolStripStatus_area.Visible = True
            ' Going back to the Arrow cursor ends drawing mode. A later Draw click clears the old
            ' polygon before new vertices are taken.
            Chart1.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub btn_chart1_clear_polygon_Click(sender As Object, e As EventArgs) Handles btn_chart1_clear_polygon.Click
        Call clear_chart1_polygon()
    End Sub

    Private Sub clear_chart1_polygon()
        Dim i As Integer
        Chart1.Series("Drawn_Polygon").Points.Clear()
        ' ReDim without Preserve zeroes every entry and gives RowCount - 1 entries, one per data
        ' row. A grid with only the new row gets an empty array.
        ReDim point_inside_status(DataGridView1.RowCount - 2)
        no_of_points_inside_polygon = 0
        For i = 0 To DataGridView1.RowCount - 2
            DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
        Next
        DataGridView1.Refresh()
        chart1_ToolStripStatus_area.Visible = False
    End Sub

    ''' <summary>
    ''' The added polygon's vertices are typed into DGV_Add_Prospect_Polygon, the last row
    ''' repeating the first; Xplot draws it once three or more rows of numbers are added.
    ''' </summary>
    Private Sub btn_add_prospect_polygon_Click(sender As Object, e As EventArgs) Handles btn_add_prospect_polygon.Click
        Dim value As Double
        Dim i As Integer
        ' RowCount - 1 leaves out the grid's new row. The flag is recomputed on every click, so a
        ' failed click also cancels a polygon accepted earlier.
        prospect_polygon = DGV_Add_Prospect_Polygon.RowCount - 1 >= 3
        For i = 0 To DGV_Add_Prospect_Polygon.RowCount - 2
            ' And evaluates both TryParse calls; the parsed value is discarded. A single cell that
            ' is not a number, in either column, rejects the whole polygon.
            If Not (Double.TryParse(CStr(DGV_Add_Prospect_Polygon(0, i).Value), value) And Double.TryParse(CStr(DGV_Add_Prospect_Polygon(1, i).Value), value)) Then
                prospect_polygon = False
            End If
        Next
        If prospect_polygon = False Then
            MsgBox("Please enter at least three rows of numeric X and Y values.", MsgBoxStyle.Critical, "Polygon Could Not Be Added")
        End If
    End Sub

    '#################################################################################
    'reference ratio curves

    ''' <summary>
    ''' Reads a text file with a one-line header and two columns (X, ratio) into reference curve N.
    ''' </summary>
    Private Sub TSMI_load_ratio_curve_Click(sender As Object, e As EventArgs) Handles TSMI_load_ratio_curve1.Click, TSMI_load_ratio_curve2.Click, TSMI_load_ratio_curve3.Click, TSMI_load_ratio_curve4.Click, TSMI_load_ratio_curve5.Click
        ' The position of sender in this array, 0 to 4, picks the series, label and delete button.
        ' ratio_curve_series_name, ratio_curve_filename_labels and ratio_curve_delete_buttons must
        ' list them in the same order.
        Dim curve_index As Integer = Array.IndexOf({TSMI_load_ratio_curve1, TSMI_load_ratio_curve2, TSMI_load_ratio_curve3, TSMI_load_ratio_curve4, TSMI_load_ratio_curve5}, sender)
        Dim openfile_dialog As New OpenFileDialog()
        With openfile_dialog
            .FileName = ""
            .Title = "Please Select a Text File"
            .Filter = "Text File with One Line Header|*.txt|All Files|*.*"
            .FilterIndex = 1
        End With

        If openfile_dialog.ShowDialog() = DialogResult.OK Then
            Try
                Dim myCharacters As String() = New String() {",", " ", vbTab}
                Dim file_lines As String() = IO.File.ReadAllLines(openfile_dialog.FileName)
                ' The arrays have one slot per line after the header. For example, an 11-line file
                ' gives 10 points at indices 0 to 9.
                Dim curve_x(file_lines.Length - 2), curve_ratio(file_lines.Length - 2) As Double
                Dim i As Integer
                For i = 1 To file_lines.Length - 1
                    ' A blank line gives no fields, so fields(0) throws and the Catch keeps the
                    ' previous curve. Columns after the second are ignored.
                    Dim fields As String() = file_lines(i).Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)
                    curve_x(i - 1) = Double.Parse(fields(0))
                    curve_ratio(i - 1) = Double.Parse(fields(1))
                Next

                ' The old curve is cleared only after the whole file has parsed.
                Dim curve_series = Chart2_ratio_curve.Series(ratio_curve_series_name(curve_index))
                curve_series.Points.Clear()
                For i = 0 To curve_x.Length - 1
                    curve_series.Points.AddXY(curve_x(i), curve_ratio(i))
                Next
                ' The label shows only the file name, without its folder.
                ratio_curve_filename_labels()(curve_index).Text = IO.Path.GetFileName(openfile_dialog.FileName)
                ratio_curve_delete_buttons()(curve_index).Enabled = True
            Catch myException As Exception
                MsgBox("Error message:" & vbCrLf & "         The file specified could not be opened." &
                       vbCrLf & vbCrLf & myException.Message, MsgBoxStyle.OkOnly, "File Could Not Be Opened!")
            End Try
        End If
    End Sub

    Private Sub btn_delete_reference_ratio_curve_Click(sender As Object, e As EventArgs) Handles btn_delete_reference_ratio_curve.Click, btn_delete_reference_ratio_curve2.Click, btn_delete_reference_ratio_curve3.Click, btn_delete_reference_ratio_curve4.Click, btn_delete_reference_ratio_curve5.Click
        ' The delete buttons are looked up in the same order as the menu items, so index k clears
        ' the curve that menu item k loaded.
        Dim curve_index As Integer = Array.IndexOf(ratio_curve_delete_buttons(), sender)
        Chart2_ratio_curve.Series(ratio_curve_series_name(curve_index)).Points.Clear()
        ratio_curve_filename_labels()(curve_index).Text = ""
        ratio_curve_delete_buttons()(curve_index).Enabled = False
    End Sub

    ''' <summary>Curve 1 is "reference_ratio_curve", curves 2 to 5 carry their number.</summary>
    Private Function ratio_curve_series_name(curve_index As Integer) As String
        ' Index 0 gives "reference_ratio_curve", and index 2 gives "reference_ratio_curve3".
        Return "reference_ratio_curve" & If(curve_index = 0, "", CStr(curve_index + 1))
    End Function

    ''' <summary>
    ''' A new array is built on each call, always in curve order 1 to 5.
    ''' </summary>
    Private Function ratio_curve_filename_labels() As Label()
        Return {lbl_ratio_curve1_filename, lbl_ratio_curve2_filename, lbl_ratio_curve3_filename, lbl_ratio_curve4_filename, lbl_ratio_curve5_filename}
    End Function

    Private Function ratio_curve_delete_buttons() As Button()
        Return {btn_delete_reference_ratio_curve, btn_delete_reference_ratio_curve2, btn_delete_reference_ratio_curve3, btn_delete_reference_ratio_curve4, btn_delete_reference_ratio_curve5}
    End Function

    '#################################################################################
    'theme

    Private Sub ToolStripMenu_Theme_Click(sender As Object, e As EventArgs) Handles ToolStripMenu_Black.Click, ToolStripMenu_AntiqueWhite.Click, ToolStripMenu_White.Click
        ' Checking one theme unchecks the other two, so the three items behave as a radio group.
        For Each theme_item As ToolStripMenuItem In {ToolStripMenu_Black, ToolStripMenu_AntiqueWhite, ToolStripMenu_White}
            theme_item.CheckState = If(theme_item Is sender, CheckState.Checked, CheckState.Unchecked)
        Next
        Call main_charts_colour()
    End Sub

    ''' <summary>
    ''' Chart1 and Chart2_ratio_curve take the colours Xplot gives its chart for the checked theme.
    ''' </summary>
    Private Sub main_charts_colour()
        ' White with black is also what applies when the White item is checked or no theme is
        ' checked.
        Dim back_colour As Color = Color.White
        Dim fore_colour As Color = Color.Black
        If ToolStripMenu_Black.CheckState = CheckState.Checked Then
            back_colour = Color.Black
            fore_colour = Color.White
        ElseIf ToolStripMenu_AntiqueWhite.CheckState = CheckState.Checked Then
            back_colour = Color.AntiqueWhite
        End If
        ' Only backgrounds and axis colours change; series colours and grid lines are left as they
        ' are.
        For Each main_chart As DataVisualization.Charting.Chart In {Chart1, Chart2_ratio_curve}
            main_chart.BackColor = back_colour
            main_chart.ChartAreas(0).BackColor = back_colour
            For Each main_axis As DataVisualization.Charting.Axis In {main_chart.ChartAreas(0).AxisX, main_chart.ChartAreas(0).AxisY}
                main_axis.LineColor = fore_colour
                main_axis.MajorTickMark.LineColor = fore_colour
                main_axis.LabelStyle.ForeColor = fore_colour
                main_axis.TitleForeColor = fore_colour
            Next
        Next
    End Sub

    '#################################################################################
    'highlighted points and pick colour

    Private Sub bt_highlighted_data_sizeplus_Click(sender As Object, e As EventArgs) Handles bt_highlighted_data_sizeplus.Click
        ' There is no upper limit on the marker size here.
        Chart1.Series("Xplot_selection_points").MarkerSize += 1
    End Sub

    Private Sub bt_highlighted_data_sizeminus_Click(sender As Object, e As EventArgs) Handles bt_highlighted_data_sizeminus.Click
        ' The size stops at 0, so repeated clicks never make it negative.
        If Chart1.Series("Xplot_selection_points").MarkerSize > 0 Then Chart1.Series("Xplot_selection_points").MarkerSize -= 1
    End Sub

    Private Sub pb_highlighted_data_colour_Click(sender As Object, e As EventArgs) Handles pb_highlighted_data_colour.Click
        Dim ColorDialogBox As New ColorDialog
        ColorDialogBox.FullOpen = True
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            ' Marker and border get the same colour, so each highlighted point is drawn as one
            ' solid colour. The picture box shows the current choice.
            Chart1.Series("Xplot_selection_points").MarkerColor = ColorDialogBox.Color
            Chart1.Series("Xplot_selection_points").MarkerBorderColor = ColorDialogBox.Color
            pb_highlighted_data_colour.BackColor = ColorDialogBox.Color
        End If
    End Sub

    Private Sub btn_BG_pick_curve_colour_Click(sender As Object, e As EventArgs) Handles btn_BG_pick_curve_colour.Click
        Dim ColorDialogBox As New ColorDialog
        ColorDialogBox.FullOpen = True
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            btn_BG_pick_curve_colour.BackColor = ColorDialogBox.Color
            ' The button's background shows the colour now used by the "Background Pick" series.
            Chart1.Series("Background Pick").Color = ColorDialogBox.Color
        End If
    End Sub

    '#################################################################################
    'other windows

    Private Sub XplotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XplotToolStripMenuItem.Click
        Form2_xplot2.Show()
    End Sub

    Private Sub SimpleOperationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SimpleOperationToolStripMenuItem.Click
        Input_Data_Operation.Show()
    End Sub

    Private Sub MultiChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MultiChartToolStripMenuItem.Click
        MultiChart_3X1.Show()
    End Sub

    Private Sub BGReferencePlotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BGReferencePlotToolStripMenuItem.Click
        BG_Reference_form.Show()
    End Sub

    Private Sub EditBGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditBGToolStripMenuItem.Click
        Form_Edit_Water_Base_Level.Show()
    End Sub

    Private Sub EditOS1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditOS1ToolStripMenuItem.Click
        Form_Edit_OS1_Base_Level.Show()
    End Sub

    Private Sub EditOS2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditOS2ToolStripMenuItem.Click
        Form_Edit_OS2_Base_Level.Show()
    End Sub
End Class

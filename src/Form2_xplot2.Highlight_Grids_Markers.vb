' Finds which data records fall inside the polygon drawn on this form's Chart2 and marks them on
' the Stacked_mean form. The marks go into that form's main chart, rotated by its rotation angle,
' and into its data grid as row colours. Both sides share state kept elsewhere in the class:
' chart2_Data_drawn_polygon_table supplies the vertices, x_data_set and y_data_set supply the test
' points, and recordlength gives the last record index. The polygon table must therefore be filled
' before the highlight button is clicked. The remaining handlers are small click toggles for
' Chart2's grids, dash styles, marker shapes, sizes and colours across four series. Some colour
' choices also flow into Stacked_mean's chart and status controls so both windows stay in step.
Partial Public Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the main chart's highlight series from scratch. It copies the polygon vertices into
    ''' two arrays, tests each record's x_data_set/y_data_set pair with wn_PnPoly, and plots each
    ''' hit at rotated grid coordinates. Because the series is cleared before the row-count check, a
    ''' polygon that is too small removes the old highlight and draws nothing new.
    ''' </summary>
    Private Sub draw_selected_points_on_main_chart()

        ' Inside Main Chart clear out previous highlight selection points.

        Stacked_mean.Chart1.Series("Xplot_selection_points").Points.Clear()

        ' PointF stores Single values, so each Double record is narrowed before the inside test.
        Dim PP As PointF
        Dim i, j As Integer

        Dim txt_x1 As Double
        Dim txt_y1 As Double

        ' RowCount must be at least 4, so at least three vertex rows are read. For example,
        ' RowCount 5 gives num_points_polygon 4 and nump 3.
        If DGV_chart2_draw_polygon.RowCount > 3 Then ' polygon boundary needs to be at least three points

            ' number of polygon points
            Dim num_points_polygon As Integer = DGV_chart2_draw_polygon.RowCount - 1
            ' VB arrays are declared by upper bound, so xp(nump) holds nump+1 elements, one per
            ' polygon vertex (four when RowCount is 5).
            Dim nump As Integer = num_points_polygon - 1
            Dim xp(nump) As Double
            Dim yp(nump) As Double

            ' Reads table rows 0 to nump: column 0 is x and column 1 is y. The table must hold at
            ' least that many rows or the indexing fails.
            For i = 0 To nump ' load in polygon points
                xp(i) = chart2_Data_drawn_polygon_table(i, 0) ' x coords of datagridview_polygon table
                yp(i) = chart2_Data_drawn_polygon_table(i, 1) ' y coords of datagridview_polygon table
            Next i

            ' cylce through data record and test each x1,y1 point for inside the polygon bounds

            For j = 0 To recordlength

                ' x and y total coords selection of data points

                PP.X = x_data_set(j)
                ' The loop runs from 0 to recordlength inclusive. x_data_set, y_data_set and
                ' DataGridView1's rows must each have at least recordlength+1 entries.
                PP.Y = y_data_set(j)

                ' call pointinside function 

                Dim pt_inside_polygon_bound As Integer = wn_PnPoly(PP, xp, yp)

                ' Any nonzero result from wn_PnPoly counts as inside and zero counts as outside,
                ' so the sign of a nonzero result does not matter.
                If pt_inside_polygon_bound <> 0 Then

                    ' Condition True - something inside polygon 

                    txt_x1 = Stacked_mean.DataGridView1.Item(Stacked_mean.cb_xaxis.SelectedItem, j).Value * Math.Cos(Stacked_mean.rotation_angle * Math.PI / 180) - Stacked_mean.DataGridView1.Item(Stacked_mean.cb_yaxis.SelectedItem, j).Value * Math.Sin(Stacked_mean.rotation_angle * Math.PI / 180)
                    ' The plotted point does not come from x_data_set. It is the grid's values in
                    ' the columns chosen by cb_xaxis and cb_yaxis, rotated by rotation_angle
                    ' degrees: x' = x·cos − y·sin and y' = x·sin + y·cos. For angle 90 and grid
                    ' values (2, 1), this gives (−1, 2).
                    txt_y1 = Stacked_mean.DataGridView1.Item(Stacked_mean.cb_xaxis.SelectedItem, j).Value * Math.Sin(Stacked_mean.rotation_angle * Math.PI / 180) + Stacked_mean.DataGridView1.Item(Stacked_mean.cb_yaxis.SelectedItem, j).Value * Math.Cos(Stacked_mean.rotation_angle * Math.PI / 180)

                    ' Load point into main chart highlight selection list.
                    Stacked_mean.Chart1.Series("Xplot_selection_points").Points.AddXY(txt_x1, txt_y1)

                    ' color datagrid row if point within selection polygon bounds.
                    If Stacked_mean.DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.GreenYellow Or Stacked_mean.DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.Orange Then

                        ' if previous not selected or not selected in expression then change color.

                        Stacked_mean.DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.Orange


                    Else

                        ' Any row that is not GreenYellow or Orange becomes Yellow; a row turned
                        ' Orange by an earlier run stays Orange.
                        Stacked_mean.DataGridView1.Rows(j).DefaultCellStyle.BackColor = Color.Yellow


                    End If


                End If

                ' This runs for every record, inside or not, and sets the same values each time.
                ' Both branches take Chart2's Drawn_Polygon colour, so the highlight markers match
                ' the drawn polygon whatever the Black menu state.
                If Stacked_mean.ToolStripMenu_Black.CheckState = CheckState.Checked Then

                    Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerColor = Chart2.Series("Drawn_Polygon").Color
                    Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerBorderColor = Chart2.Series("Drawn_Polygon").Color
                Else
                    Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerColor = Chart2.Series("Drawn_Polygon").Color
                    Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerBorderColor = Chart2.Series("Drawn_Polygon").Color

                End If

                ' Copies the input series' marker shape so highlighted points look like the
                ' originals.
                Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerStyle = Stacked_mean.Chart1.Series("Input_Data").MarkerStyle

                ' The highlight marker is one size step larger than the input marker, for example
                ' 6 over 5, so it shows around the point it covers.
                Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerSize = Stacked_mean.Chart1.Series("Input_Data").MarkerSize + 1

            Next j

            ' enable highlight selection point management buttons

            Stacked_mean.bt_highlighted_data_sizeplus.Enabled = True
            ' The highlight size and colour controls on Stacked_mean are enabled and shown only
            ' after a polygon with enough rows has been processed.
            Stacked_mean.bt_highlighted_data_sizeminus.Enabled = True
            Stacked_mean.pb_highlighted_data_colour.Enabled = True

            Stacked_mean.bt_highlighted_data_sizeplus.Visible = True
            Stacked_mean.bt_highlighted_data_sizeminus.Visible = True
            Stacked_mean.pb_highlighted_data_colour.Visible = True

            ' Sets the swatch to the polygon colour that was just applied to the markers, so the
            ' swatch and markers agree until one of them is changed.
            Stacked_mean.pb_highlighted_data_colour.BackColor = Chart2.Series("Drawn_Polygon").Color

        End If

    End Sub

    ''' <summary>
    ''' Clicking again does not stack duplicate points, because the routine clears the series first.
    ''' Row colours do carry over between runs: a GreenYellow or Orange row becomes Orange, and
    ''' other inside rows become Yellow.
    ''' </summary>
    Private Sub btn_highlight_on_main_chart1_Click(sender As Object, e As EventArgs) Handles btn_highlight_on_main_chart1.Click

        ' Inside Main Chart clear out previous highlight selection points.
        draw_selected_points_on_main_chart()

    End Sub

    ''' <summary>
    ''' Each click flips the Chart2 filename label between shown and hidden.
    ''' </summary>
    Private Sub Xplot_ToolStripStatus_filename_eye_Click(sender As Object, e As EventArgs) Handles Xplot_ToolStripStatus_filename_eye.Click

        If ToolStripStatusLabel_chart2_filename.Visible = True Then
            ToolStripStatusLabel_chart2_filename.Visible = False

        Else
            ToolStripStatusLabel_chart2_filename.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Each click collapses or restores the second panel of the split container.
    ''' </summary>
    Private Sub btn_xplot_show_hide_data_panel_Click(sender As Object, e As EventArgs) Handles btn_xplot_show_hide_data_panel.Click

        If Main_SplitContainer_Xplot.Panel2Collapsed = False Then
            Main_SplitContainer_Xplot.Panel2Collapsed = True

        Else
            Main_SplitContainer_Xplot.Panel2Collapsed = False


        End If

    End Sub

    ''' <summary>
    ''' The combined grid item drives both axis grids and both single-axis menu items together.
    ''' Turning it on also enables the X, Y and combined colour items and the line-style item, and
    ''' turning it off disables all four.
    ''' </summary>
    Private Sub Grids_XYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Grids_XYToolStripMenuItem.Click

        If Grids_XYToolStripMenuItem.CheckState = CheckState.Unchecked Then

            Grids_XYToolStripMenuItem.CheckState = CheckState.Checked
            Grid_YToolStripMenuItem.CheckState = CheckState.Checked
            Grid_XToolStripMenuItem.CheckState = CheckState.Checked
            Colour_GridYToolStripMenuItem.Enabled = True
            Colour_GridXToolStripMenuItem.Enabled = True
            GridLineStyleToolStripMenuItem.Enabled = True
            Colour_GridsXYToolStripMenuItem.Enabled = True

            Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = True
            Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = True

        Else

            Grids_XYToolStripMenuItem.CheckState = CheckState.Unchecked
            Grid_YToolStripMenuItem.CheckState = CheckState.Unchecked
            Grid_XToolStripMenuItem.CheckState = CheckState.Unchecked
            Colour_GridYToolStripMenuItem.Enabled = False
            Colour_GridXToolStripMenuItem.Enabled = False
            Colour_GridsXYToolStripMenuItem.Enabled = False
            GridLineStyleToolStripMenuItem.Enabled = False
            Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Turning the X grid on checks the combined item only when the Y grid is already on. Turning
    ''' it off unchecks the combined item and disables both the X colour and combined colour items.
    ''' The line-style item is left as it was, because the Y grid may still be showing.
    ''' </summary>
    Private Sub Grid_XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Grid_XToolStripMenuItem.Click

        If Grid_XToolStripMenuItem.CheckState = CheckState.Unchecked Then

            Grid_XToolStripMenuItem.CheckState = CheckState.Checked
            Colour_GridXToolStripMenuItem.Enabled = True
            Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = True

            If Grid_YToolStripMenuItem.CheckState = CheckState.Checked Then
                Grids_XYToolStripMenuItem.CheckState = CheckState.Checked
                Colour_GridsXYToolStripMenuItem.Enabled = True
            End If
            GridLineStyleToolStripMenuItem.Enabled = True

        Else
            Grid_XToolStripMenuItem.CheckState = CheckState.Unchecked
            Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Colour_GridsXYToolStripMenuItem.Enabled = False
            Colour_GridXToolStripMenuItem.Enabled = False
            Grids_XYToolStripMenuItem.CheckState = CheckState.Unchecked

        End If

    End Sub

    ''' <summary>
    ''' This mirrors the X handler with the axes swapped. The combined item is checked only when
    ''' both grids are on, and it is cleared as soon as either grid goes off.
    ''' </summary>
    Private Sub Grid_YToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Grid_YToolStripMenuItem.Click


        If Grid_YToolStripMenuItem.CheckState = CheckState.Unchecked Then

            Grid_YToolStripMenuItem.CheckState = CheckState.Checked
            Colour_GridYToolStripMenuItem.Enabled = True
            Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = True

            If Grid_XToolStripMenuItem.CheckState = CheckState.Checked Then
                Grids_XYToolStripMenuItem.CheckState = CheckState.Checked
                Colour_GridsXYToolStripMenuItem.Enabled = True
            End If
            GridLineStyleToolStripMenuItem.Enabled = True
        Else

            Grid_YToolStripMenuItem.CheckState = CheckState.Unchecked
            Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = False
            Colour_GridYToolStripMenuItem.Enabled = False
            Colour_GridsXYToolStripMenuItem.Enabled = False
            Grids_XYToolStripMenuItem.CheckState = CheckState.Unchecked

        End If

    End Sub

    ''' <summary>
    ''' One colour from the dialog goes to both major grids. The dialog is not seeded with the
    ''' current grid colour, and Cancel leaves both grids unchanged.
    ''' </summary>
    Private Sub Colour_GridsXYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_GridsXYToolStripMenuItem.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ' Update the grid colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = ColorDialogBox.Color
            Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = ColorDialogBox.Color
        End If

    End Sub

    ''' <summary>
    ''' Changes only the X major grid colour. The Y grid keeps its own colour until the combined
    ''' item or the Y item sets it.
    ''' </summary>
    Private Sub Colour_GridXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_GridXToolStripMenuItem.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ' Update the grid colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = ColorDialogBox.Color
        End If

    End Sub

    ''' <summary>
    ''' Changes only the Y major grid colour. Cancel leaves it unchanged.
    ''' </summary>
    Private Sub Colour_GridYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_GridYToolStripMenuItem.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ' Update the grid colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = ColorDialogBox.Color
        End If

    End Sub



    ''' <summary>
    ''' The five line-style handlers differ only in the dash style they apply. Each one sets the X
    ''' and Y major grids together, so the two axes always share a style.
    ''' </summary>
    Private Sub Solid_LS_TSMI_Click(sender As Object, e As EventArgs) Handles Solid_LS_TSMI.Click

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

    End Sub

    Private Sub Dash_LS_TSMI_Click(sender As Object, e As EventArgs) Handles Dash_LS_TSMI.Click

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dash

    End Sub

    Private Sub Dashdot_LS_TSMI_Click(sender As Object, e As EventArgs) Handles Dashdot_LS_TSMI.Click

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot

    End Sub

    Private Sub Dashdotdot_LS_TSMI_Click(sender As Object, e As EventArgs) Handles Dashdotdot_LS_TSMI.Click

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot

    End Sub

    Private Sub Dot_LS_TSMI_Click(sender As Object, e As EventArgs) Handles Dot_LS_TSMI.Click

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot

    End Sub


    ''' <summary>
    ''' The dialog opens on the button's BackColor, which this handler does not update. The chosen
    ''' colour recolours Chart2's inside markers, the Drawn_Polygon series on Stacked_mean's main
    ''' chart, and that form's area status label.
    ''' </summary>
    Private Sub SP_Colour_Click(sender As Object, e As EventArgs) Handles SP_Colour.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ColorDialogBox.Color = SP_Colour.BackColor
        ' Update the marker colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.Series("Inside_Polygon").MarkerColor = ColorDialogBox.Color
            Chart2.Series("Inside_Polygon").MarkerBorderColor = ColorDialogBox.Color
            Stacked_mean.Chart1.Series("Drawn_Polygon").Color = ColorDialogBox.Color
            Stacked_mean.chart1_ToolStripStatus_area.BackColor = ColorDialogBox.Color

        End If

    End Sub

    ''' <summary>
    ''' Affects only Chart2's outside-polygon markers, filling both their fill and border with the
    ''' chosen colour. Nothing on Stacked_mean changes.
    ''' </summary>
    Private Sub OP_Colour_Click(sender As Object, e As EventArgs) Handles OP_Colour.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ColorDialogBox.Color = OP_Colour.BackColor
        ' Update the marker colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.Series("Outside_Polygon").MarkerColor = ColorDialogBox.Color
            Chart2.Series("Outside_Polygon").MarkerBorderColor = ColorDialogBox.Color

        End If

    End Sub

    ''' <summary>
    ''' Besides the Chart2 polygon line, this recolours the main chart's highlight markers, this
    ''' form's area status label and Stacked_mean's swatch. These are the same values
    ''' draw_selected_points_on_main_chart copies from Drawn_Polygon on its next run, so the two
    ''' stay consistent.
    ''' </summary>
    Private Sub DP_Colour_Click(sender As Object, e As EventArgs) Handles DP_Colour.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ColorDialogBox.Color = DP_Colour.BackColor
        ' Update the polygon colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.Series("Drawn_Polygon").Color = ColorDialogBox.Color

            ' draw follow color on main chart  highlight button selection

            Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerColor = ColorDialogBox.Color
            Stacked_mean.Chart1.Series("Xplot_selection_points").MarkerBorderColor = ColorDialogBox.Color
            chart2_ToolStripStatus_area.BackColor = ColorDialogBox.Color
            Stacked_mean.pb_highlighted_data_colour.BackColor = ColorDialogBox.Color
        End If

    End Sub

    ''' <summary>
    ''' Recolours the prospect polygon line. The status label gets the colour as its ForeColor
    ''' rather than its BackColor, unlike the drawn-polygon label.
    ''' </summary>
    Private Sub AP_Colour_Click(sender As Object, e As EventArgs) Handles AP_Colour.Click

        Dim ColorDialogBox As New ColorDialog

        ' Opens the dialog with the custom colour section expanded.
        ColorDialogBox.FullOpen = True

        ColorDialogBox.Color = AP_Colour.BackColor
        ' Update the polygon colour if the user clicks OK 
        If ColorDialogBox.ShowDialog() = DialogResult.OK Then
            Chart2.Series("Prospect_Polygon").Color = ColorDialogBox.Color
            chart2_ToolStripStatus_Pros_area.ForeColor = ColorDialogBox.Color
        End If

    End Sub

    ''' <summary>
    ''' The five SP_Type handlers each set one marker shape on Chart2's inside-polygon series only.
    ''' </summary>
    Private Sub SP_Type_Square_Click(sender As Object, e As EventArgs) Handles SP_Type_Square.Click
        Chart2.Series("Inside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
    End Sub

    Private Sub SP_Type_Circle_Click(sender As Object, e As EventArgs) Handles SP_Type_Circle.Click
        Chart2.Series("Inside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
    End Sub

    Private Sub SP_Type_Diamond_Click(sender As Object, e As EventArgs) Handles SP_Type_Diamond.Click
        Chart2.Series("Inside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
    End Sub

    Private Sub SP_Type_Triangle_Click(sender As Object, e As EventArgs) Handles SP_Type_Triangle.Click
        Chart2.Series("Inside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Triangle
    End Sub

    Private Sub SP_Type_Cross_Click(sender As Object, e As EventArgs) Handles SP_Type_Cross.Click
        Chart2.Series("Inside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
    End Sub

    '=======================================


    Private Sub OP_Type_Square_Click(sender As Object, e As EventArgs) Handles OP_Type_Square.Click
        ' The five OP_Type handlers set the shape of the outside-polygon markers, independently of
        ' the inside markers.
        Chart2.Series("Outside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
    End Sub

    Private Sub OP_Type_Circle_Click(sender As Object, e As EventArgs) Handles OP_Type_Circle.Click
        Chart2.Series("Outside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
    End Sub

    Private Sub OP_Type_Diamond_Click(sender As Object, e As EventArgs) Handles OP_Type_Diamond.Click
        Chart2.Series("Outside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
    End Sub

    Private Sub OP_Type_Triangle_Click(sender As Object, e As EventArgs) Handles OP_Type_Triangle.Click
        Chart2.Series("Outside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Triangle
    End Sub

    Private Sub OP_Type_Cross_Click(sender As Object, e As EventArgs) Handles OP_Type_Cross.Click
        Chart2.Series("Outside_Polygon").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
    End Sub


    '===========================================

    Private Sub DP_Type_Solid_Click(sender As Object, e As EventArgs) Handles DP_Type_Solid.Click
        ' Changes the dash style of the drawn polygon's outline on Chart2. The main chart's copy
        ' of the polygon is not touched.
        Chart2.Series("Drawn_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
    End Sub

    Private Sub DP_Type_Dash_Click(sender As Object, e As EventArgs) Handles DP_Type_Dash.Click
        Chart2.Series("Drawn_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
    End Sub

    Private Sub DP_Type_Dashdot_Click(sender As Object, e As EventArgs) Handles DP_Type_Dashdot.Click

        Chart2.Series("Drawn_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
    End Sub

    Private Sub DP_Type_Dashdotdot_Click(sender As Object, e As EventArgs) Handles DP_Type_Dashdotdot.Click
        Chart2.Series("Drawn_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
    End Sub

    Private Sub DP_Type_Dot_Click(sender As Object, e As EventArgs) Handles DP_Type_Dot.Click
        Chart2.Series("Drawn_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
    End Sub

    '===========================================

    Private Sub AP_Type_Solid_Click(sender As Object, e As EventArgs) Handles AP_Type_Solid.Click
        ' The AP_Type handlers set the prospect polygon outline's dash style, separately from the
        ' drawn polygon's.
        Chart2.Series("Prospect_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
    End Sub

    Private Sub AP_Type_Dash_Click(sender As Object, e As EventArgs) Handles AP_Type_Dash.Click
        Chart2.Series("Prospect_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dash
    End Sub

    Private Sub AP_Type_Dashdot_Click(sender As Object, e As EventArgs) Handles AP_Type_Dashdot.Click
        Chart2.Series("Prospect_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
    End Sub

    Private Sub AP_Type_Dashdotdot_Click(sender As Object, e As EventArgs) Handles AP_Type_Dashdotdot.Click
        Chart2.Series("Prospect_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.DashDotDot
    End Sub

    Private Sub AP_Type_Dot_Click(sender As Object, e As EventArgs) Handles AP_Type_Dot.Click
        Chart2.Series("Prospect_Polygon").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
    End Sub

    '========================================


    Private Sub SP_Size_plus_Click(sender As Object, e As EventArgs) Handles SP_Size_plus.Click
        ' The marker size is stepped by 1 with no upper limit; the minus item stops at zero.
        Chart2.Series("Inside_Polygon").MarkerSize += 1
    End Sub

    ''' <summary>
    ''' The guard keeps the marker size from going below zero. At zero a further click does nothing.
    ''' </summary>
    Private Sub SP_Size_minus_Click(sender As Object, e As EventArgs) Handles SP_Size_minus.Click
        If Chart2.Series("Inside_Polygon").MarkerSize > 0 Then Chart2.Series("Inside_Polygon").MarkerSize -= 1
    End Sub

    ''' <summary>
    ''' Grows outside markers by one step with no upper bound.
    ''' </summary>
    Private Sub OP_Size_plus_Click(sender As Object, e As EventArgs) Handles OP_Size_plus.Click
        Chart2.Series("Outside_Polygon").MarkerSize += 1
    End Sub

    ''' <summary>
    ''' The guard stops the outside marker size at zero.
    ''' </summary>
    Private Sub OP_Size_minus_Click(sender As Object, e As EventArgs) Handles OP_Size_minus.Click
        If Chart2.Series("Outside_Polygon").MarkerSize > 0 Then Chart2.Series("Outside_Polygon").MarkerSize -= 1
    End Sub

    '========================================

    Private Sub DP_Size_plus_Click(sender As Object, e As EventArgs) Handles DP_Size_plus.Click
        ' The border width is stepped by 1 with no upper limit; the minus item stops at zero.
        Chart2.Series("Drawn_Polygon").BorderWidth += 1
    End Sub

    ''' <summary>
    ''' The guard stops the drawn polygon's border width at zero, where a further click does
    ''' nothing.
    ''' </summary>
    Private Sub DP_Size_minus_Click(sender As Object, e As EventArgs) Handles DP_Size_minus.Click
        If Chart2.Series("Drawn_Polygon").BorderWidth > 0 Then Chart2.Series("Drawn_Polygon").BorderWidth -= 1
    End Sub

    '=========================================


    Private Sub AP_Size_plus_Click(sender As Object, e As EventArgs) Handles AP_Size_plus.Click
        ' Widens the prospect polygon's border by one with no upper bound.
        Chart2.Series("Prospect_Polygon").BorderWidth += 1
    End Sub

    ''' <summary>
    ''' The guard stops the prospect polygon's border width at zero.
    ''' </summary>
    Private Sub AP_Size_minus_Click(sender As Object, e As EventArgs) Handles AP_Size_minus.Click
        If Chart2.Series("Prospect_Polygon").BorderWidth > 0 Then Chart2.Series("Prospect_Polygon").BorderWidth -= 1
    End Sub


End Class

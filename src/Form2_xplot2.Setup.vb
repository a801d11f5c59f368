' Builds the cross-plot window from data held by the main Stacked_mean form. The load handler
' copies the two grid columns picked in its axis combo boxes into x_data_set and y_data_set, then
' splits the rows into the Outside_Polygon and Inside_Polygon series using the main form's per-row
' point_inside_status flags. chart2_setting_on_formload must run first, because it clears both
' series and applies the colour theme that later steps read back. chart2_markersize_setting then
' picks marker sizes from recordlength, and chart2_axes_setup rounds the data limits into five
' equal major intervals. The fields recordlength and points_inside_polygon are set in the load
' handler and read again by the marker-size step.
Partial Public Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    Private Sub Form2_xplot2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' recordlength is the last row index used, not a count: loops run 0 To recordlength, so
        ' RowCount - 1 rows are read. For example, a grid with RowCount 12 gives recordlength 10
        ' and 11 points.
        recordlength = Stacked_mean.DataGridView1.RowCount - 2
        ' Count of rows the main form marked as inside its polygon. It sizes both the inside and
        ' outside arrays below, so it must agree with the number of nonzero point_inside_status
        ' entries.
        points_inside_polygon = Stacked_mean.no_of_points_inside_polygon
        Dim i As Integer

        '''''''''' chart2 setting check off always '''''''''''
        Dim outside_polygon_x(recordlength - points_inside_polygon), outside_polygon_y(recordlength - points_inside_polygon) As Double
        ' Runs before any points are added, because it clears both data series and sets the chart
        ' area back colour that the prospect-polygon button styling checks further down.
        chart2_setting_on_formload()

        ' Upper bound recordlength gives one slot per grid row read below.
        ReDim x_data_set(recordlength), y_data_set(recordlength)

        Dim axis_x_xplot_min, axis_x_xplot_max As Double
        Dim axis_y_xplot_min, axis_y_xplot_max As Double

        For i = 0 To recordlength
            ' The column index is the combo box SelectedIndex, so the combo items must be in the
            ' same order as the grid columns. Cell values are converted implicitly to Double.
            x_data_set(i) = Stacked_mean.DataGridView1(Stacked_mean.cb_xaxis_xplot.SelectedIndex, i).Value
            y_data_set(i) = Stacked_mean.DataGridView1(Stacked_mean.cb_yaxis_xplot.SelectedIndex, i).Value
        Next

        '''''''''' read co_ordinate from Chart1 '''''''''''
        If points_inside_polygon >= 1 Then
            ' Upper bound points_inside_polygon - 1 gives exactly points_inside_polygon slots,
            ' while the outside arrays hold the remaining recordlength + 1 -
            ' points_inside_polygon. For example, 11 rows with 3 inside give 3 and 8 slots.
            Dim inside_polygon_x(points_inside_polygon - 1), inside_polygon_y(points_inside_polygon - 1) As Double
            Dim j, k As Integer

            j = 0
            k = 0
            For i = 0 To recordlength
                ' Status 0 means outside and any other value counts as inside. j and k advance
                ' independently, so each group stays packed in row order.
                If Stacked_mean.point_inside_status(i) = 0 Then
                    outside_polygon_x(j) = x_data_set(i)
                    outside_polygon_y(j) = y_data_set(i)
                    Chart2.Series("Outside_Polygon").Points.AddXY(outside_polygon_x(j), outside_polygon_y(j))
                    j = j + 1
                Else
                    inside_polygon_x(k) = x_data_set(i)
                    inside_polygon_y(k) = y_data_set(i)
                    Chart2.Series("Inside_Polygon").Points.AddXY(inside_polygon_x(k), inside_polygon_y(k))
                    k = k + 1
                End If
            Next
            ' Each axis limit is the min or max over all plotted points, so either group may be
            ' empty.
            axis_x_xplot_min = x_data_set.Min
            axis_x_xplot_max = x_data_set.Max
            axis_y_xplot_min = y_data_set.Min
            axis_y_xplot_max = y_data_set.Max

            ' The legend and the selected-points menu item are offered only when an inside group
            ' exists; otherwise chart2_setting_on_formload leaves both series hidden from the
            ' legend.
            Chart2.Series("Outside_Polygon").IsVisibleInLegend = True
            Chart2.Series("Inside_Polygon").IsVisibleInLegend = True
            CheckBox_chart2_legend.Checked = True
            CheckBox_chart2_legend.Visible = True
            SelectedPointsToolStripMenuItem.Enabled = True

            '''''''''' read co_ordinate from Chart1 '''''''''''

        Else
            ' With no inside points every row goes to Outside_Polygon, so the outside arrays are
            ' filled by row index directly and their limits equal those of the full data.
            For i = 0 To recordlength
                outside_polygon_x(i) = x_data_set(i)
                outside_polygon_y(i) = y_data_set(i)
                Chart2.Series("Outside_Polygon").Points.AddXY(outside_polygon_x(i), outside_polygon_y(i))
            Next

            axis_x_xplot_min = outside_polygon_x.Min
            axis_x_xplot_max = outside_polygon_x.Max
            axis_y_xplot_min = outside_polygon_y.Min
            axis_y_xplot_max = outside_polygon_y.Max

        End If

        '=========== marker size start =============
        chart2_markersize_setting()
        '=========== marker size end =============


        '=========== axes scalling start =============
        chart2_axes_setup(axis_x_xplot_min, axis_x_xplot_max, axis_y_xplot_min, axis_y_xplot_max)


        ' Prospect button colours follow the chart area back colour set by
        ' chart2_setting_on_formload. Under the black theme this replaces the gray that method
        ' gave the button.
        If Stacked_mean.prospect_polygon = True Then
            btn_show_prospect_polygon.Enabled = True
            If Chart2.ChartAreas(0).BackColor = Color.Black Then
                btn_show_prospect_polygon.BackColor = Color.Black
                btn_show_prospect_polygon.FlatAppearance.BorderColor = Color.WhiteSmoke
                btn_show_prospect_polygon.ForeColor = Color.White
            ElseIf Chart2.ChartAreas(0).BackColor = Color.AntiqueWhite Then
                btn_show_prospect_polygon.BackColor = Color.AntiqueWhite
                btn_show_prospect_polygon.FlatAppearance.BorderColor = Color.Black
                btn_show_prospect_polygon.ForeColor = Color.Black
            Else
                btn_show_prospect_polygon.BackColor = Color.White
                btn_show_prospect_polygon.FlatAppearance.BorderColor = Color.Black
                btn_show_prospect_polygon.ForeColor = Color.Black
            End If
        End If

        '+++++++++++++++++= toolstripo adding path +++++++++++++++= '
        ToolStripStatusLabel_chart2_filename.Text = Stacked_mean.ToolStripStatusLabel_filename.Text

        ' The window caption is "Xplot [NAME]", with the main form's file name upper-cased.
        Me.Text = "Xplot " & "[" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"

        ' Takes the main form's current my_font as this window's xplot_font.
        xplot_font = Stacked_mean.my_font

    End Sub

    ''' <summary>
    ''' Turns raw data limits into axis bounds with five major intervals. When a span exceeds 1, the
    ''' minimum is floored and the interval is the ceiling of one fifth of the rounded span, so the
    ''' maximum may land above the data. For example, axmin 2.3 and axmax 17.8 give min 2, span 18 -
    ''' 2 = 16, interval ceil(3.2) = 4 and max 2 + 5 * 4 = 22.
    ''' </summary>
    Private Sub chart2_axes_setup(axmin As Double, axmax As Double, aymin As Double, aymax As Double)
        Dim ax_min, ax_max, ax_interval, ay_min, ay_max, ay_interval As Double

        ' Spans of 1 or less keep the exact limits and use one fifth of the span as the interval,
        ' so 0.20 to 0.70 gives ticks every 0.1. Rounding to whole numbers would cover such a
        ' range with a single interval.
        If Math.Abs(axmax - axmin) > 1 Then
            ax_min = Math.Floor(axmin)
            ax_interval = Math.Ceiling((Math.Ceiling(axmax) - Math.Floor(axmin)) / 5)
            ' The maximum is derived from the interval rather than taken from the data, so the
            ' axis ends exactly on a major grid line.
            ax_max = ax_min + 5 * (ax_interval)
        Else
            ax_min = axmin
            ax_max = axmax
            ax_interval = (axmax - axmin) / 5
        End If

        ' The same rule is applied independently to the Y axis, so the two axes can end up with
        ' different intervals.
        If Math.Abs(aymax - aymin) > 1 Then
            ay_min = Math.Floor(aymin)
            ay_interval = Math.Ceiling((Math.Ceiling(aymax) - Math.Floor(aymin)) / 5)
            ay_max = ay_min + 5 * (ay_interval)
        Else
            ay_min = aymin
            ay_max = aymax
            ay_interval = (aymax - aymin) / 5
        End If

        Chart2.ChartAreas(0).AxisX.Minimum = ax_min
        Chart2.ChartAreas(0).AxisX.Maximum = ax_max
        Chart2.ChartAreas(0).AxisY.Minimum = ay_min
        Chart2.ChartAreas(0).AxisY.Maximum = ay_max


        ' Grid lines, tick marks and labels all use the same interval, so lines and labels
        ' coincide.
        Chart2.ChartAreas(0).AxisX.MajorGrid.Interval = ax_interval
        Chart2.ChartAreas(0).AxisX.MajorTickMark.Interval = ax_interval
        Chart2.ChartAreas(0).AxisX.Interval = ax_interval

        Chart2.ChartAreas(0).AxisY.MajorGrid.Interval = ay_interval
        Chart2.ChartAreas(0).AxisY.MajorTickMark.Interval = ay_interval
        Chart2.ChartAreas(0).AxisY.Interval = ay_interval

        ' Grid dash style and colour are copied from the main chart; the grid itself was switched
        ' off in chart2_setting_on_formload.
        Chart2.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = Stacked_mean.Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = Stacked_mean.Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle

        Chart2.ChartAreas(0).AxisX.MajorGrid.LineColor = Stacked_mean.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor
        Chart2.ChartAreas(0).AxisY.MajorGrid.LineColor = Stacked_mean.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor
    End Sub

    ''' <summary>
    ''' Resets the cross-plot to its default state and themes it to match the main form. It
    ''' collapses the data panel, clears the point series, hides all four series from the legend,
    ''' and applies black, antique-white or white colours according to which theme item is checked
    ''' on the main form.
    ''' </summary>
    Private Sub chart2_setting_on_formload()
        '''''''''' chart2 setting check off always '''''''''''

        Main_SplitContainer_Xplot.Panel2Collapsed = True

        ' Sorting is disabled on both columns of the polygon grid, so clicking a header cannot
        ' reorder its rows.
        DGV_chart2_draw_polygon.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DGV_chart2_draw_polygon.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        Chart2.Series("Outside_Polygon").Points.Clear()
        Chart2.Series("Inside_Polygon").Points.Clear()
        ' Keeps inside markers one size larger than outside ones. chart2_markersize_setting later
        ' sets both sizes explicitly with the same offset.
        Chart2.Series("Inside_Polygon").MarkerSize = Chart2.Series("Outside_Polygon").MarkerSize + 1

        Chart2.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        Chart2.ChartAreas(0).AxisY.MajorGrid.Enabled = False
        ' Default marker colours; both branches of the theme check below overwrite them.
        Chart2.Series("Outside_Polygon").MarkerColor = Color.AntiqueWhite
        Chart2.Series("Inside_Polygon").MarkerColor = Color.GreenYellow

        ' Axis titles are the main form's selected combo items, matching the columns read into
        ' x_data_set and y_data_set.
        Chart2.ChartAreas(0).AxisX.Title = Stacked_mean.cb_xaxis_xplot.SelectedItem
        Chart2.ChartAreas(0).AxisY.Title = Stacked_mean.cb_yaxis_xplot.SelectedItem

        Chart2.ChartAreas(0).AxisX.ScrollBar.Size = 15
        Chart2.ChartAreas(0).AxisY.ScrollBar.Size = 15
        Chart2.ChartAreas(0).AxisX.ScrollBar.ButtonColor = Color.Brown
        Chart2.ChartAreas(0).AxisY.ScrollBar.ButtonColor = Color.Brown
        Chart2.ChartAreas(0).AxisX.ScrollBar.BackColor = Color.White
        Chart2.ChartAreas(0).AxisY.ScrollBar.BackColor = Color.White
        ' Legend entries start hidden; the load handler shows the two data series only when an
        ' inside group exists.
        Chart2.Series("Outside_Polygon").IsVisibleInLegend = False
        Chart2.Series("Inside_Polygon").IsVisibleInLegend = False
        Chart2.Series("Prospect_Polygon").IsVisibleInLegend = False
        Chart2.Series("Drawn_Polygon").IsVisibleInLegend = False

        '''''''''' chart2 setting check off always '''''''''''

        '''''''''' change backcolor with Main color setting '''''''''''
        If Stacked_mean.ToolStripMenu_Black.CheckState = CheckState.Checked Then
            ' Black is tested first, so it takes precedence if both the black and antique-white
            ' items are checked.
            Panel1.BackColor = Color.Black
            btn_chart2_add_title.BackColor = Color.Black
            btn_chart_title_add_ok.BackColor = Color.Black
            btn_highlight_on_main_chart1.BackColor = Color.Black
            btn_chart2_draw_polygon.BackColor = Color.Black
            btn_chart2_clear_polygon.BackColor = Color.Black
            Xplot_zoom_btn.BackColor = Color.Black
            Xplot_unzoom_btn.BackColor = Color.Black
            btn_xplot_show_hide_data_panel.BackColor = Color.Black


            btn_chart2_add_title.ForeColor = Color.White
            btn_chart_title_add_ok.ForeColor = Color.White
            btn_highlight_on_main_chart1.ForeColor = Color.White
            btn_chart2_draw_polygon.ForeColor = Color.White
            btn_chart2_clear_polygon.ForeColor = Color.White
            Xplot_zoom_btn.ForeColor = Color.White
            Xplot_unzoom_btn.ForeColor = Color.White
            btn_xplot_show_hide_data_panel.ForeColor = Color.White

            btn_chart2_add_title.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_chart_title_add_ok.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_highlight_on_main_chart1.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_chart2_draw_polygon.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_chart2_clear_polygon.FlatAppearance.BorderColor = Color.WhiteSmoke
            Xplot_zoom_btn.FlatAppearance.BorderColor = Color.WhiteSmoke
            Xplot_unzoom_btn.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_xplot_show_hide_data_panel.FlatAppearance.BorderColor = Color.WhiteSmoke


            ' The load handler replaces this gray with black when the main form has a prospect
            ' polygon.
            btn_show_prospect_polygon.BackColor = Color.Gray
            btn_show_prospect_polygon.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_show_prospect_polygon.ForeColor = Color.White

            Chart2.BackColor = Color.Black
            Chart2.ChartAreas(0).BackColor = Color.Black

            Chart2.ChartAreas(0).AxisX.LineColor = Color.White
            Chart2.ChartAreas(0).AxisY.LineColor = Color.White
            Chart2.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.White
            Chart2.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.White

            Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.White
            Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.White
            Chart2.ChartAreas(0).AxisX.TitleForeColor = Color.White
            Chart2.ChartAreas(0).AxisY.TitleForeColor = Color.White

            Chart2.Legends(0).BackColor = Color.Black
            Chart2.Legends(0).ForeColor = Color.White
            CheckBox_chart2_legend.BackColor = Color.Black

            ' On the dark background, outside points are drawn white and inside points
            ' green-yellow.
            Chart2.Series("Outside_Polygon").MarkerColor = Color.White
            Chart2.Series("Outside_Polygon").MarkerBorderColor = Color.White
            Chart2.Series("Inside_Polygon").MarkerColor = Color.GreenYellow
            Chart2.Series("Inside_Polygon").MarkerBorderColor = Color.GreenYellow

            Chart2.Legends(0).ForeColor = Color.White
            Chart2.Legends(0).BackColor = Color.Black

            DGV_chart2_draw_polygon.BackgroundColor = Color.Black
        Else
            ' Foreground, border and marker colours shared by the antique-white and white themes
            ' are set before choosing between them.
            btn_chart2_add_title.ForeColor = Color.Black
            btn_chart_title_add_ok.ForeColor = Color.Black
            btn_highlight_on_main_chart1.ForeColor = Color.Black
            btn_chart2_draw_polygon.ForeColor = Color.Black
            btn_chart2_clear_polygon.ForeColor = Color.Black
            Xplot_zoom_btn.ForeColor = Color.Black
            Xplot_unzoom_btn.ForeColor = Color.Black
            btn_xplot_show_hide_data_panel.ForeColor = Color.Black

            btn_chart2_add_title.FlatAppearance.BorderColor = Color.Black
            btn_chart_title_add_ok.FlatAppearance.BorderColor = Color.Black
            btn_highlight_on_main_chart1.FlatAppearance.BorderColor = Color.Black
            btn_chart2_draw_polygon.FlatAppearance.BorderColor = Color.Black
            btn_chart2_clear_polygon.FlatAppearance.BorderColor = Color.Black
            Xplot_zoom_btn.FlatAppearance.BorderColor = Color.Black
            Xplot_unzoom_btn.FlatAppearance.BorderColor = Color.Black
            btn_xplot_show_hide_data_panel.FlatAppearance.BorderColor = Color.Black

            btn_show_prospect_polygon.FlatAppearance.BorderColor = Color.Black
            btn_show_prospect_polygon.ForeColor = Color.Black

            Chart2.Legends(0).ForeColor = Color.Black
            Chart2.Series("Outside_Polygon").MarkerColor = Color.DodgerBlue
            Chart2.Series("Outside_Polygon").MarkerBorderColor = Color.DodgerBlue
            Chart2.Series("Inside_Polygon").MarkerColor = Color.BlueViolet
            Chart2.Series("Inside_Polygon").MarkerBorderColor = Color.BlueViolet

            ' Antique-white is used if its item is checked, otherwise the plain white theme. The
            ' two differ only in back colours and the polygon grid background.
            If Stacked_mean.ToolStripMenu_AntiqueWhite.CheckState = CheckState.Checked Then
                Panel1.BackColor = Color.AntiqueWhite

                btn_chart2_add_title.BackColor = Color.AntiqueWhite
                btn_chart_title_add_ok.BackColor = Color.AntiqueWhite
                btn_highlight_on_main_chart1.BackColor = Color.AntiqueWhite
                btn_chart2_draw_polygon.BackColor = Color.AntiqueWhite
                btn_chart2_clear_polygon.BackColor = Color.AntiqueWhite
                Xplot_zoom_btn.BackColor = Color.AntiqueWhite
                Xplot_unzoom_btn.BackColor = Color.AntiqueWhite
                btn_show_prospect_polygon.BackColor = Color.AntiqueWhite
                btn_xplot_show_hide_data_panel.BackColor = Color.AntiqueWhite

                Chart2.BackColor = Color.AntiqueWhite
                Chart2.ChartAreas(0).BackColor = Color.AntiqueWhite

                Chart2.ChartAreas(0).AxisX.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisY.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.Black

                Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                Chart2.ChartAreas(0).AxisX.TitleForeColor = Color.Black
                Chart2.ChartAreas(0).AxisY.TitleForeColor = Color.Black

                Chart2.Legends(0).BackColor = Color.AntiqueWhite
                CheckBox_chart2_legend.BackColor = Color.AntiqueWhite

                DGV_chart2_draw_polygon.BackgroundColor = Color.DarkGray
            Else
                Panel1.BackColor = Color.White
                btn_chart2_add_title.BackColor = Color.White
                btn_chart_title_add_ok.BackColor = Color.White
                btn_highlight_on_main_chart1.BackColor = Color.White
                btn_chart2_draw_polygon.BackColor = Color.White
                btn_chart2_clear_polygon.BackColor = Color.White
                Xplot_zoom_btn.BackColor = Color.White
                Xplot_unzoom_btn.BackColor = Color.White
                btn_show_prospect_polygon.BackColor = Color.White
                btn_xplot_show_hide_data_panel.BackColor = Color.White

                Chart2.BackColor = Color.White
                Chart2.ChartAreas(0).BackColor = Color.White

                Chart2.ChartAreas(0).AxisX.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisY.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.Black
                Chart2.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.Black

                Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.Black
                Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.Black
                Chart2.ChartAreas(0).AxisX.TitleForeColor = Color.Black
                Chart2.ChartAreas(0).AxisY.TitleForeColor = Color.Black

                Chart2.Legends(0).BackColor = Color.White
                CheckBox_chart2_legend.BackColor = Color.White

                DGV_chart2_draw_polygon.BackgroundColor = Color.Gray
            End If
        End If
        '''''''''' change backcolor with Main color setting '''''''''''

    End Sub

    ''' <summary>
    ''' Shrinks markers as the point count grows, using recordlength (the last index) as the
    ''' measure. Up to 50 gives size 9, 51 to 100 gives 7, 101 to 1000 gives 5, and anything above
    ''' gives 3.
    ''' </summary>
    Private Sub chart2_markersize_setting()

        If recordlength <= 50 Then
            Chart2.Series("Outside_Polygon").MarkerSize = 9
            ' Inside markers are set one size larger only when an inside group exists. Otherwise
            ' Inside_Polygon keeps the size given in chart2_setting_on_formload.
            If points_inside_polygon >= 1 Then
                Chart2.Series("Inside_Polygon").MarkerSize = 10
            End If
        ElseIf recordlength > 50 And recordlength <= 100 Then
            Chart2.Series("Outside_Polygon").MarkerSize = 7
            If points_inside_polygon >= 1 Then
                Chart2.Series("Inside_Polygon").MarkerSize = 8
            End If
        ElseIf recordlength > 100 And recordlength <= 1000 Then
            Chart2.Series("Outside_Polygon").MarkerSize = 5
            If points_inside_polygon >= 1 Then
                Chart2.Series("Inside_Polygon").MarkerSize = 6
            End If
        Else
            Chart2.Series("Outside_Polygon").MarkerSize = 3
            If points_inside_polygon >= 1 Then
                Chart2.Series("Inside_Polygon").MarkerSize = 4
            End If
        End If

    End Sub


End Class

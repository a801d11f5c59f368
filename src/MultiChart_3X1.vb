''' <summary>
''' Shows up to three curves on each of three stacked charts (top, middle, bottom), copying points
''' and line style from named series on Stacked_mean.Chart2_ratio_curve and mirroring that chart's
''' axis ranges, grid, fonts and colours onto all three. On load it fills three curve combo boxes
''' with the series the source form currently offers and builds final_added_curves, so that a combo
''' index minus one gives a source series name. chart_no, kept in step with cb_select_chart, decides
''' which chart the plot and annotation buttons act on. Each chart's last plotted combo choices are
''' stored, so switching charts or refreshing restores them. The annotation buttons add, delete and
''' restyle notes on the chosen chart, acting on the selected notes or on every note when none is
''' selected.
''' </summary>
Public Class MultiChart_3X1
    ''' <summary>
    ''' added_curves has one slot per possible source series: slot 0 stays "NONE", slot 1 is the
    ''' stacked mean series, and slots 2..6 are the five reference curves, each "NONE" unless
    ''' offered. final_added_curves is the packed list of offered names, indexed by a combo's
    ''' SelectedIndex - 1.
    ''' </summary>
    Dim added_curves(6) As String, final_added_curves() As String
    ''' <summary>
    ''' chart_no is the chart the buttons act on: 0 is the top chart (R1C1), 1 the middle chart
    ''' (R2C1) and 2 the bottom chart (R3C1). It is set from cb_select_chart by the selection
    ''' handler and by most buttons, and the refresh menu steps it from 0 to 2.
    ''' </summary>
    Dim chart_no As Integer
    ''' <summary>
    ''' For each chart, these hold the three combo indices last used to plot, so the combos can be
    ''' restored when that chart is selected again. They start at 0, which is the "NONE" item.
    ''' </summary>
    Dim Top_Selected_index_for_plot_click(2) As Integer
    Dim Middle_Selected_index_for_plot_click(2) As Integer
    Dim Bottom_Selected_index_for_plot_click(2) As Integer
    ''' <summary>
    ''' The annotation font dialog opens with this font. It is seeded from Stacked_mean.my_font at
    ''' load and replaced by each font the user confirms.
    ''' </summary>
    Dim MultiChart_my_font As System.Drawing.Font
    ''' <summary>
    ''' Builds the curve lists, copies the source chart's look, then selects the top chart.
    ''' cb_select_chart_setting runs before the selection, so the charts are styled before any
    ''' plotting. Setting cb_select_chart.SelectedIndex raises its changed handler only when the
    ''' index actually changes; that handler loads the top chart's stored choices into the combos,
    ''' and those choices are all zero at this point.
    ''' </summary>
    Private Sub MultiChart_3X1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The window title embeds the source form's file name label in upper case. It is read
        ' once, at load, and is not updated afterwards.
        Me.Text = "MultiChart(3X1) [" + UCase(Stacked_mean.lbl_FileName_without_Extension.Text) + "]"
        ' The lists are cleared first so that each combo's item indices line up with
        ' final_added_curves: item 0 is NONE and item 1 is the stacked mean curve.
        cb_select_curve1.Items.Clear()
        cb_select_curve2.Items.Clear()
        cb_select_curve3.Items.Clear()

        cb_select_curve1.Items.Add("NONE")
        cb_select_curve2.Items.Add("NONE")
        cb_select_curve3.Items.Add("NONE")
        ' Item 1 shows the source chart's Y-axis title in upper case, but it stands for the series
        ' named "Stkd_mean_by_BG" (slot 1 below), not for a series carrying that title.
        cb_select_curve1.Items.Add(UCase(Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Title))
        cb_select_curve2.Items.Add(UCase(Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Title))
        cb_select_curve3.Items.Add(UCase(Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Title))
        ' All seven slots are reset to "NONE" before marking which ones exist. A reference curve
        ' missing from the source form therefore leaves its slot empty and is skipped when the
        ' names are packed.
        added_curves = {"NONE", "NONE", "NONE", "NONE", "NONE", "NONE", "NONE"}
        added_curves(1) = "Stkd_mean_by_BG"
        ' This must run after items 0 and 1 are added, so that the reference curves start at combo
        ' index 2.
        add_curve_to_combo_boxes()

        cb_select_chart_setting()
        cb_select_chart.SelectedIndex = 0
        ' chart_no is also assigned directly, so it is 0 even if the changed handler did not fire.
        chart_no = cb_select_chart.SelectedIndex
        MultiChart_my_font = Stacked_mean.my_font
    End Sub

    ''' <summary>
    ''' Adds each reference curve the source form currently has to all three combos and records its
    ''' series name in the matching added_curves slot. It then packs the offered names into
    ''' final_added_curves. Curves are checked in the fixed order 1 to 5, so combo item k (k &gt;=
    ''' 1) names the series held in final_added_curves(k - 1).
    ''' </summary>
    Private Sub add_curve_to_combo_boxes()
        ' A reference curve counts as present when its delete button on the source form is
        ' enabled. Its file name label becomes the combo text, while the fixed series name goes
        ' into added_curves.
        If Stacked_mean.btn_delete_reference_ratio_curve.Enabled = True Then
            cb_select_curve1.Items.Add(Stacked_mean.lbl_ratio_curve1_filename.Text)
            cb_select_curve2.Items.Add(Stacked_mean.lbl_ratio_curve1_filename.Text)
            cb_select_curve3.Items.Add(Stacked_mean.lbl_ratio_curve1_filename.Text)

            added_curves(2) = "reference_ratio_curve"
        End If
        If Stacked_mean.btn_delete_reference_ratio_curve2.Enabled = True Then
            cb_select_curve1.Items.Add(Stacked_mean.lbl_ratio_curve2_filename.Text)
            cb_select_curve2.Items.Add(Stacked_mean.lbl_ratio_curve2_filename.Text)
            cb_select_curve3.Items.Add(Stacked_mean.lbl_ratio_curve2_filename.Text)

            added_curves(3) = "reference_ratio_curve2"
        End If
        If Stacked_mean.btn_delete_reference_ratio_curve3.Enabled = True Then
            cb_select_curve1.Items.Add(Stacked_mean.lbl_ratio_curve3_filename.Text)
            cb_select_curve2.Items.Add(Stacked_mean.lbl_ratio_curve3_filename.Text)
            cb_select_curve3.Items.Add(Stacked_mean.lbl_ratio_curve3_filename.Text)

            added_curves(4) = "reference_ratio_curve3"
        End If
        If Stacked_mean.btn_delete_reference_ratio_curve4.Enabled = True Then
            cb_select_curve1.Items.Add(Stacked_mean.lbl_ratio_curve4_filename.Text)
            cb_select_curve2.Items.Add(Stacked_mean.lbl_ratio_curve4_filename.Text)
            cb_select_curve3.Items.Add(Stacked_mean.lbl_ratio_curve4_filename.Text)

            added_curves(5) = "reference_ratio_curve4"
        End If
        If Stacked_mean.btn_delete_reference_ratio_curve5.Enabled = True Then
            cb_select_curve1.Items.Add(Stacked_mean.lbl_ratio_curve5_filename.Text)
            cb_select_curve2.Items.Add(Stacked_mean.lbl_ratio_curve5_filename.Text)
            cb_select_curve3.Items.Add(Stacked_mean.lbl_ratio_curve5_filename.Text)

            added_curves(6) = "reference_ratio_curve5"
        End If

        ' Every combo starts on NONE, so nothing is plotted until the user picks curves.
        cb_select_curve1.SelectedIndex = 0
        cb_select_curve2.SelectedIndex = 0
        cb_select_curve3.SelectedIndex = 0

        ' The first pass counts the non-NONE slots among indices 1..5. Slot 1 is always set at
        ' load, so the count is at least 1.
        Dim CC_count As Integer
        Dim i As Integer
        CC_count = 0
        For i = 1 To 5
            If Not added_curves(i) = "NONE" Then
                CC_count = CC_count + 1
            End If
        Next

        ' ReDim takes an upper bound, so the array gets CC_count + 1 elements. Example: with
        ' references 1 and 3 present, the count is 3 (slots 1, 2 and 4), giving an array 0..3. It
        ' is filled as 0 = stacked mean, 1 = reference_ratio_curve, 2 = reference_ratio_curve3,
        ' and element 3 is left Nothing. With all five present, the count is 5 and elements 0..5
        ' are all filled.
        ReDim final_added_curves(CC_count)

        ' Element 0 is fixed to the stacked mean series, matching combo item 1.
        final_added_curves(0) = "Stkd_mean_by_BG"
        CC_count = 1
        ' The second pass copies the present reference names in slot order into elements 1 upward.
        ' Packing therefore keeps the order in which their combo items were added.
        For i = 2 To 6
            If Not added_curves(i) = "NONE" Then
                final_added_curves(CC_count) = added_curves(i)
                CC_count = CC_count + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies axis ranges, grid and tick intervals, grid dash styles, titles, fonts and colours
    ''' from the source chart to the top chart, then from the top chart to the middle and bottom
    ''' charts, so all three share one scale and look. It reads the source's current values each
    ''' time, so calling it again picks up any changes made there since the last call.
    ''' </summary>
    Sub cb_select_chart_setting()
        ' The top chart must be set first, because the middle and bottom blocks read from it
        ' rather than from the source.
        Multi_Chart_R1C1.ChartAreas(0).AxisX.Minimum = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.Minimum
        Multi_Chart_R1C1.ChartAreas(0).AxisX.Maximum = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.Maximum
        Multi_Chart_R1C1.ChartAreas(0).AxisY.Minimum = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Minimum
        Multi_Chart_R1C1.ChartAreas(0).AxisY.Maximum = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Maximum
        Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.MajorGrid.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.MajorTickMark.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisX.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.MajorGrid.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.MajorTickMark.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisY.Interval = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Interval
        Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.MajorGrid.LineDashStyle
        Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.MajorGrid.LineDashStyle
        Multi_Chart_R1C1.ChartAreas(0).AxisX.Title = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.Title
        Multi_Chart_R1C1.ChartAreas(0).AxisY.Title = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.Title
        Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleFont = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.TitleFont
        Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleFont = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.TitleFont
        Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.Font = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.LabelStyle.Font
        Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.Font = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.LabelStyle.Font

        ' These are the same properties, copied from the top chart. Moving this block above the
        ' top-chart block would copy the top chart's previous settings instead.
        Multi_Chart_R2C1.ChartAreas(0).AxisX.Minimum = Multi_Chart_R1C1.ChartAreas(0).AxisX.Minimum
        Multi_Chart_R2C1.ChartAreas(0).AxisX.Maximum = Multi_Chart_R1C1.ChartAreas(0).AxisX.Maximum
        Multi_Chart_R2C1.ChartAreas(0).AxisY.Minimum = Multi_Chart_R1C1.ChartAreas(0).AxisY.Minimum
        Multi_Chart_R2C1.ChartAreas(0).AxisY.Maximum = Multi_Chart_R1C1.ChartAreas(0).AxisY.Maximum
        Multi_Chart_R2C1.ChartAreas(0).AxisX.MajorGrid.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisX.MajorTickMark.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisX.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisY.MajorGrid.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisY.MajorTickMark.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisY.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.Interval
        Multi_Chart_R2C1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle
        Multi_Chart_R2C1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle
        Multi_Chart_R2C1.ChartAreas(0).AxisX.Title = Multi_Chart_R1C1.ChartAreas(0).AxisX.Title
        Multi_Chart_R2C1.ChartAreas(0).AxisY.Title = Multi_Chart_R1C1.ChartAreas(0).AxisY.Title
        Multi_Chart_R2C1.ChartAreas(0).AxisX.TitleFont = Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleFont
        Multi_Chart_R2C1.ChartAreas(0).AxisY.TitleFont = Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleFont
        Multi_Chart_R2C1.ChartAreas(0).AxisX.LabelStyle.Font = Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.Font
        Multi_Chart_R2C1.ChartAreas(0).AxisY.LabelStyle.Font = Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.Font

        Multi_Chart_R3C1.ChartAreas(0).AxisX.Minimum = Multi_Chart_R1C1.ChartAreas(0).AxisX.Minimum
        Multi_Chart_R3C1.ChartAreas(0).AxisX.Maximum = Multi_Chart_R1C1.ChartAreas(0).AxisX.Maximum
        Multi_Chart_R3C1.ChartAreas(0).AxisY.Minimum = Multi_Chart_R1C1.ChartAreas(0).AxisY.Minimum
        Multi_Chart_R3C1.ChartAreas(0).AxisY.Maximum = Multi_Chart_R1C1.ChartAreas(0).AxisY.Maximum
        Multi_Chart_R3C1.ChartAreas(0).AxisX.MajorGrid.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisX.MajorTickMark.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisX.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisX.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisY.MajorGrid.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisY.MajorTickMark.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisY.Interval = Multi_Chart_R1C1.ChartAreas(0).AxisY.Interval
        Multi_Chart_R3C1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle
        Multi_Chart_R3C1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle
        Multi_Chart_R3C1.ChartAreas(0).AxisX.Title = Multi_Chart_R1C1.ChartAreas(0).AxisX.Title
        Multi_Chart_R3C1.ChartAreas(0).AxisY.Title = Multi_Chart_R1C1.ChartAreas(0).AxisY.Title
        Multi_Chart_R3C1.ChartAreas(0).AxisX.TitleFont = Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleFont
        Multi_Chart_R3C1.ChartAreas(0).AxisY.TitleFont = Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleFont
        Multi_Chart_R3C1.ChartAreas(0).AxisX.LabelStyle.Font = Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.Font
        Multi_Chart_R3C1.ChartAreas(0).AxisY.LabelStyle.Font = Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.Font



        ' Colours follow the same order as the scale settings above: source to top, then top to
        ' the other two.
        Multi_Chart_R1C1.BackColor = Stacked_mean.Chart2_ratio_curve.BackColor
        Multi_Chart_R1C1.ChartAreas(0).BackColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).BackColor
        Multi_Chart_R1C1.ChartAreas(0).AxisX.LineColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.LineColor
        Multi_Chart_R1C1.ChartAreas(0).AxisY.LineColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.LineColor
        Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.LineColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.MajorTickMark.LineColor
        Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.LineColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.MajorTickMark.LineColor
        Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.LabelStyle.ForeColor
        Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.LabelStyle.ForeColor
        Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleForeColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisX.TitleForeColor
        Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleForeColor = Stacked_mean.Chart2_ratio_curve.ChartAreas(0).AxisY.TitleForeColor

        Multi_Chart_R2C1.BackColor = Multi_Chart_R1C1.BackColor
        Multi_Chart_R2C1.ChartAreas(0).BackColor = Multi_Chart_R1C1.ChartAreas(0).BackColor
        Multi_Chart_R2C1.ChartAreas(0).AxisX.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.LineColor
        Multi_Chart_R2C1.ChartAreas(0).AxisY.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.LineColor
        Multi_Chart_R2C1.ChartAreas(0).AxisX.MajorTickMark.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.LineColor
        Multi_Chart_R2C1.ChartAreas(0).AxisY.MajorTickMark.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.LineColor
        Multi_Chart_R2C1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.ForeColor
        Multi_Chart_R2C1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.ForeColor
        Multi_Chart_R2C1.ChartAreas(0).AxisX.TitleForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleForeColor
        Multi_Chart_R2C1.ChartAreas(0).AxisY.TitleForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleForeColor

        Multi_Chart_R3C1.BackColor = Multi_Chart_R1C1.BackColor
        Multi_Chart_R3C1.ChartAreas(0).BackColor = Multi_Chart_R1C1.ChartAreas(0).BackColor
        Multi_Chart_R3C1.ChartAreas(0).AxisX.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.LineColor
        Multi_Chart_R3C1.ChartAreas(0).AxisY.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.LineColor
        Multi_Chart_R3C1.ChartAreas(0).AxisX.MajorTickMark.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.MajorTickMark.LineColor
        Multi_Chart_R3C1.ChartAreas(0).AxisY.MajorTickMark.LineColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.MajorTickMark.LineColor
        Multi_Chart_R3C1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.LabelStyle.ForeColor
        Multi_Chart_R3C1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.LabelStyle.ForeColor
        Multi_Chart_R3C1.ChartAreas(0).AxisX.TitleForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisX.TitleForeColor
        Multi_Chart_R3C1.ChartAreas(0).AxisY.TitleForeColor = Multi_Chart_R1C1.ChartAreas(0).AxisY.TitleForeColor


    End Sub

    ''' <summary>
    ''' Plots the three combo choices onto the chart chosen by chart_no. A combo at index 0 (NONE)
    ''' empties that chart's matching series; any other index copies the named source series into
    ''' it. The chosen indices are stored for that chart first, and plotset_curve_index restores
    ''' them later. The handler reads chart_no rather than cb_select_chart, which lets the refresh
    ''' menu replot each chart in turn while the visible chart choice stays put.
    ''' </summary>
    Private Sub btn_plot_curves_to_chart_Click(sender As Object, e As EventArgs) Handles btn_plot_curves_to_chart.Click
        Select Case chart_no
            Case 0 'to plot top chart curves
                ' The indices are stored before plotting, so they are kept even if the user
                ' switches charts before plotting again.
                Top_Selected_index_for_plot_click(0) = cb_select_curve1.SelectedIndex
                Top_Selected_index_for_plot_click(1) = cb_select_curve2.SelectedIndex
                Top_Selected_index_for_plot_click(2) = cb_select_curve3.SelectedIndex
                ' Series "Curve1", "Curve2" and "Curve3" on each chart map one-to-one to the three
                ' combos.
                If cb_select_curve1.SelectedIndex = 0 Then
                    ' Clearing removes only the points; the series keeps the chart type and style
                    ' set by an earlier plot.
                    Multi_Chart_R1C1.Series("Curve1").Points.Clear()
                Else
                    Top_Chart_Curve1()
                End If
                If cb_select_curve2.SelectedIndex = 0 Then
                    Multi_Chart_R1C1.Series("Curve2").Points.Clear()
                Else
                    Top_Chart_Curve2()
                End If
                If cb_select_curve3.SelectedIndex = 0 Then
                    Multi_Chart_R1C1.Series("Curve3").Points.Clear()
                Else
                    Top_Chart_Curve3()
                End If

            Case 1 'to plot middle chart curves
                Middle_Selected_index_for_plot_click(0) = cb_select_curve1.SelectedIndex
                Middle_Selected_index_for_plot_click(1) = cb_select_curve2.SelectedIndex
                Middle_Selected_index_for_plot_click(2) = cb_select_curve3.SelectedIndex
                If cb_select_curve1.SelectedIndex = 0 Then
                    Multi_Chart_R2C1.Series("Curve1").Points.Clear()
                Else
                    Middle_Chart_Curve1()
                End If
                If cb_select_curve2.SelectedIndex = 0 Then
                    Multi_Chart_R2C1.Series("Curve2").Points.Clear()
                Else
                    Middle_Chart_Curve2()
                End If
                If cb_select_curve3.SelectedIndex = 0 Then
                    Multi_Chart_R2C1.Series("Curve3").Points.Clear()
                Else
                    Middle_Chart_Curve3()
                End If

            Case 2 'to plot bottom chart curves
                Bottom_Selected_index_for_plot_click(0) = cb_select_curve1.SelectedIndex
                Bottom_Selected_index_for_plot_click(1) = cb_select_curve2.SelectedIndex
                Bottom_Selected_index_for_plot_click(2) = cb_select_curve3.SelectedIndex
                If cb_select_curve1.SelectedIndex = 0 Then
                    Multi_Chart_R3C1.Series("Curve1").Points.Clear()
                Else
                    Bottom_Chart_Curve1()
                End If
                If cb_select_curve2.SelectedIndex = 0 Then
                    Multi_Chart_R3C1.Series("Curve2").Points.Clear()
                Else
                    Bottom_Chart_Curve2()
                End If
                If cb_select_curve3.SelectedIndex = 0 Then
                    Multi_Chart_R3C1.Series("Curve3").Points.Clear()
                Else
                    Bottom_Chart_Curve3()
                End If

        End Select


        ' When all three combos are NONE, the user is told no curve was chosen; the series have
        ' still been cleared above. Otherwise the styling is copied again from the source chart.
        If (cb_select_curve1.SelectedIndex = 0 And cb_select_curve2.SelectedIndex = 0 And cb_select_curve3.SelectedIndex = 0) Then
            MsgBox("No Curve Selected.", vbInformation, "Add Info")
        Else
            cb_select_chart_setting()
        End If
    End Sub

    ''' <summary>
    ''' Copies the series picked in the first combo from the source chart into the top chart's
    ''' Curve1. It is called only for index 1 or higher. SelectedIndex - 1 turns the combo item into
    ''' a final_added_curves index: for example, item 3 with references 1 and 3 present gives
    ''' element 2, "reference_ratio_curve3".
    ''' </summary>
    Private Sub Top_Chart_Curve1()
        Dim curve1name As String
        curve1name = final_added_curves(cb_select_curve1.SelectedIndex - 1)
        Dim no_of_points As Integer
        ' no_of_points is the last index, Count - 1. An empty source series gives -1, and the loop
        ' below then runs zero times.
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points.Count - 1
        Dim i As Integer = 0
        ' The target is cleared first, so replotting replaces the old points instead of appending
        ' to them.
        Multi_Chart_R1C1.Series("Curve1").Points.Clear()
        For i = 0 To no_of_points
            ' YValues is an array per point; only its element 0 is carried across.
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).YValues
            ' AddXY keeps each source point's X position instead of renumbering the points.
            Multi_Chart_R1C1.Series("Curve1").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).XValue), Double.Parse(point(0)))
        Next

        ' Style is copied after the points on every plot, so a style change on the source series
        ' shows here on the next plot or refresh.
        Multi_Chart_R1C1.Series("Curve1").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve1name).ChartType
        Multi_Chart_R1C1.Series("Curve1").Color = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Color
        Multi_Chart_R1C1.Series("Curve1").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderDashStyle
        Multi_Chart_R1C1.Series("Curve1").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderWidth
    End Sub

    ''' <summary>
    ''' Does the same as Top_Chart_Curve1, driven by the second combo and filling the top chart's
    ''' "Curve2".
    ''' </summary>
    Private Sub Top_Chart_Curve2()
        Dim curve2name As String
        curve2name = final_added_curves(cb_select_curve2.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R1C1.Series("Curve2").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).YValues
            Multi_Chart_R1C1.Series("Curve2").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R1C1.Series("Curve2").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve2name).ChartType
        Multi_Chart_R1C1.Series("Curve2").Color = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Color
        Multi_Chart_R1C1.Series("Curve2").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderDashStyle
        Multi_Chart_R1C1.Series("Curve2").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderWidth
    End Sub

    ''' <summary>
    ''' Does the same as Top_Chart_Curve1, driven by the third combo and filling the top chart's
    ''' "Curve3".
    ''' </summary>
    Private Sub Top_Chart_Curve3()
        Dim curve3name As String
        curve3name = final_added_curves(cb_select_curve3.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R1C1.Series("Curve3").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).YValues
            Multi_Chart_R1C1.Series("Curve3").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R1C1.Series("Curve3").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve3name).ChartType
        Multi_Chart_R1C1.Series("Curve3").Color = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Color
        Multi_Chart_R1C1.Series("Curve3").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderDashStyle
        Multi_Chart_R1C1.Series("Curve3").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderWidth
    End Sub
    ''' <summary>
    ''' Does the same copy as Top_Chart_Curve1 for the middle chart (R2C1), driven by the first
    ''' combo.
    ''' </summary>
    Private Sub Middle_Chart_Curve1()
        Dim curve1name As String
        curve1name = final_added_curves(cb_select_curve1.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R2C1.Series("Curve1").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).YValues
            Multi_Chart_R2C1.Series("Curve1").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R2C1.Series("Curve1").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve1name).ChartType
        Multi_Chart_R2C1.Series("Curve1").Color = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Color
        Multi_Chart_R2C1.Series("Curve1").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderDashStyle
        Multi_Chart_R2C1.Series("Curve1").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderWidth
    End Sub

    ''' <summary>
    ''' Middle chart, second combo, series "Curve2"; it clears, copies points and then copies style,
    ''' as the top-chart version does.
    ''' </summary>
    Private Sub Middle_Chart_Curve2()
        Dim curve2name As String
        curve2name = final_added_curves(cb_select_curve2.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R2C1.Series("Curve2").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).YValues
            Multi_Chart_R2C1.Series("Curve2").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R2C1.Series("Curve2").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve2name).ChartType
        Multi_Chart_R2C1.Series("Curve2").Color = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Color
        Multi_Chart_R2C1.Series("Curve2").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderDashStyle
        Multi_Chart_R2C1.Series("Curve2").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderWidth
    End Sub

    ''' <summary>
    ''' Middle chart, third combo, series "Curve3"; it uses the same SelectedIndex - 1 lookup into
    ''' final_added_curves.
    ''' </summary>
    Private Sub Middle_Chart_Curve3()
        Dim curve3name As String
        curve3name = final_added_curves(cb_select_curve3.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R2C1.Series("Curve3").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).YValues
            Multi_Chart_R2C1.Series("Curve3").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R2C1.Series("Curve3").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve3name).ChartType
        Multi_Chart_R2C1.Series("Curve3").Color = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Color
        Multi_Chart_R2C1.Series("Curve3").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderDashStyle
        Multi_Chart_R2C1.Series("Curve3").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderWidth
    End Sub
    ''' <summary>
    ''' Does the same copy as Top_Chart_Curve1 for the bottom chart (R3C1), driven by the first
    ''' combo.
    ''' </summary>
    Private Sub Bottom_Chart_Curve1()
        Dim curve1name As String
        curve1name = final_added_curves(cb_select_curve1.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R3C1.Series("Curve1").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).YValues
            Multi_Chart_R3C1.Series("Curve1").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve1name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R3C1.Series("Curve1").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve1name).ChartType
        Multi_Chart_R3C1.Series("Curve1").Color = Stacked_mean.Chart2_ratio_curve.Series(curve1name).Color
        Multi_Chart_R3C1.Series("Curve1").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderDashStyle
        Multi_Chart_R3C1.Series("Curve1").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve1name).BorderWidth
    End Sub

    ''' <summary>
    ''' Bottom chart, second combo, series "Curve2".
    ''' </summary>
    Private Sub Bottom_Chart_Curve2()
        Dim curve2name As String
        curve2name = final_added_curves(cb_select_curve2.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R3C1.Series("Curve2").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).YValues
            Multi_Chart_R3C1.Series("Curve2").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve2name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R3C1.Series("Curve2").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve2name).ChartType
        Multi_Chart_R3C1.Series("Curve2").Color = Stacked_mean.Chart2_ratio_curve.Series(curve2name).Color
        Multi_Chart_R3C1.Series("Curve2").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderDashStyle
        Multi_Chart_R3C1.Series("Curve2").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve2name).BorderWidth
    End Sub

    ''' <summary>
    ''' Bottom chart, third combo, series "Curve3".
    ''' </summary>
    Private Sub Bottom_Chart_Curve3()
        Dim curve3name As String
        curve3name = final_added_curves(cb_select_curve3.SelectedIndex - 1)
        Dim no_of_points As Integer
        no_of_points = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points.Count - 1
        Dim i As Integer = 0
        Multi_Chart_R3C1.Series("Curve3").Points.Clear()
        For i = 0 To no_of_points
            Dim point() As Double = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).YValues
            Multi_Chart_R3C1.Series("Curve3").Points.AddXY(Double.Parse(Stacked_mean.Chart2_ratio_curve.Series(curve3name).Points(i).XValue), Double.Parse(point(0)))
        Next

        Multi_Chart_R3C1.Series("Curve3").ChartType = Stacked_mean.Chart2_ratio_curve.Series(curve3name).ChartType
        Multi_Chart_R3C1.Series("Curve3").Color = Stacked_mean.Chart2_ratio_curve.Series(curve3name).Color
        Multi_Chart_R3C1.Series("Curve3").BorderDashStyle = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderDashStyle
        Multi_Chart_R3C1.Series("Curve3").BorderWidth = Stacked_mean.Chart2_ratio_curve.Series(curve3name).BorderWidth
    End Sub

    ''' <summary>
    ''' Adds a new editable note to the chart picked in cb_select_chart. The three cases differ only
    ''' in which chart receives the note.
    ''' </summary>
    Private Sub btn_multi_chart_add_annotation_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_add_annotation.Click
        ' chart_no is re-read from the combo here, so the note goes to the visibly selected chart.
        chart_no = cb_select_chart.SelectedIndex
        Select Case chart_no
            Case 0
                ' A new annotation object is created on each click, so repeated clicks stack
                ' separate notes at the same spot.
                Dim new_annotation As New System.Windows.Forms.DataVisualization.Charting.RectangleAnnotation
                new_annotation.Text = "[Double click to write]"
                ' FromArgb with three arguments gives an opaque red, green and blue colour.
                ' Together with the white text set below, this is only the starting look; the
                ' colour buttons can change it afterwards.
                new_annotation.BackColor = Color.FromArgb(0, 128, 255)
                ' With no axes attached, anchor values are in the chart's relative 0 to 100
                ' coordinates, so the note appears about 30% across and 25% down.
                new_annotation.AnchorX = 30
                new_annotation.AnchorY = 25
                ' Moving, selecting and text editing are enabled so the user can drag the note,
                ' select it for the delete and style buttons, and double-click it to replace the
                ' placeholder text.
                new_annotation.AllowMoving = True
                new_annotation.AllowAnchorMoving = True
                new_annotation.AllowSelecting = True
                new_annotation.AllowTextEditing = True
                new_annotation.ForeColor = Color.White
                Multi_Chart_R1C1.Annotations.Add(new_annotation)
            Case 1
                Dim new_annotation As New System.Windows.Forms.DataVisualization.Charting.RectangleAnnotation
                new_annotation.Text = "[Double click to write]"
                new_annotation.BackColor = Color.FromArgb(0, 128, 255)
                new_annotation.AnchorX = 30
                new_annotation.AnchorY = 25
                new_annotation.AllowMoving = True
                new_annotation.AllowAnchorMoving = True
                new_annotation.AllowSelecting = True
                new_annotation.AllowTextEditing = True
                new_annotation.ForeColor = Color.White
                Multi_Chart_R2C1.Annotations.Add(new_annotation)
            Case 2
                Dim new_annotation As New System.Windows.Forms.DataVisualization.Charting.RectangleAnnotation
                new_annotation.Text = "[Double click to write]"
                new_annotation.BackColor = Color.FromArgb(0, 128, 255)
                new_annotation.AnchorX = 30
                new_annotation.AnchorY = 25
                new_annotation.AllowMoving = True
                new_annotation.AllowAnchorMoving = True
                new_annotation.AllowSelecting = True
                new_annotation.AllowTextEditing = True
                new_annotation.ForeColor = Color.White
                Multi_Chart_R3C1.Annotations.Add(new_annotation)
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the selected notes on the chosen chart, or all its notes if none is selected.
    ''' </summary>
    Private Sub btn_multi_chart_delete_annotation_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_delete_annotation.Click
        ' chart_no is re-read from the combo, so the delete acts on the chart currently shown as
        ' selected.
        chart_no = cb_select_chart.SelectedIndex
        Select Case chart_no
            Case 0
                delete_selected_annotations(Multi_Chart_R1C1)
            Case 1
                delete_selected_annotations(Multi_Chart_R2C1)
            Case 2
                delete_selected_annotations(Multi_Chart_R3C1)
        End Select
    End Sub

    ''' <summary>
    ''' Removes the selected notes from the given chart, or clears every note when none is selected.
    ''' </summary>
    Private Sub delete_selected_annotations(chart As DataVisualization.Charting.Chart)
        ' The selection is copied into a list first, so notes are not removed from the collection
        ' while it is being iterated.
        Dim selected_notes = chart.Annotations.Where(Function(note) note.IsSelected).ToList()
        If selected_notes.Count = 0 Then
            chart.Annotations.Clear()
        End If
        ' After a clear, the list is empty and this loop does nothing.
        For Each note In selected_notes
            chart.Annotations.Remove(note)
        Next
    End Sub

    ''' <summary>
    ''' Lets the user pick a font and applies it to the selected notes on the chosen chart, or to
    ''' all its notes when none is selected. The chosen font is remembered even if the chart has no
    ''' notes. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btn_multi_chart_annotation_font_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_annotation_font.Click
        chart_no = cb_select_chart.SelectedIndex
        Dim i As Integer = 0
        ' A new dialog is made on each click; seeding it with MultiChart_my_font carries the last
        ' choice from one click to the next.
        Dim fd As New System.Windows.Forms.FontDialog
        fd.Font = MultiChart_my_font
        Select Case chart_no
            Case 0
                Dim _anno_count As Integer = Multi_Chart_R1C1.Annotations.Count
                If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    ' Two passes follow. The first applies the font to selected notes and records
                    ' whether any were found; the second runs only when none were, and applies it
                    ' to every note.
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R1C1.Annotations(i).IsSelected Then
                            Multi_Chart_R1C1.Annotations(i).Font = fd.Font
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R1C1.Annotations(i).Font = fd.Font
                        Next
                    End If
                    MultiChart_my_font = fd.Font
                End If
            Case 1
                Dim _anno_count As Integer = Multi_Chart_R2C1.Annotations.Count
                If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R2C1.Annotations(i).IsSelected Then
                            Multi_Chart_R2C1.Annotations(i).Font = fd.Font
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R2C1.Annotations(i).Font = fd.Font
                        Next
                    End If
                    MultiChart_my_font = fd.Font
                End If
            Case 2
                Dim _anno_count As Integer = Multi_Chart_R3C1.Annotations.Count
                If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R3C1.Annotations(i).IsSelected Then
                            Multi_Chart_R3C1.Annotations(i).Font = fd.Font
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R3C1.Annotations(i).Font = fd.Font
                        Next
                    End If
                    MultiChart_my_font = fd.Font
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same selected-or-all rule as the font button, for text colour. The colour dialog
    ''' starts from the button's own ForeColor, not from any note's colour.
    ''' </summary>
    Private Sub btn_multi_chart_annotation_fore_colour_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_annotation_fore_colour.Click
        chart_no = cb_select_chart.SelectedIndex
        Dim i As Integer = 0
        Dim cd As New System.Windows.Forms.ColorDialog
        cd.Color = btn_multi_chart_annotation_fore_colour.ForeColor
        ' FullOpen shows the custom colour section as soon as the dialog opens.
        cd.FullOpen = True
        Select Case chart_no
            Case 0
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R1C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R1C1.Annotations(i).IsSelected Then
                            Multi_Chart_R1C1.Annotations(i).ForeColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R1C1.Annotations(i).ForeColor = cd.Color
                        Next
                    End If
                End If
            Case 1
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R2C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R2C1.Annotations(i).IsSelected Then
                            Multi_Chart_R2C1.Annotations(i).ForeColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R2C1.Annotations(i).ForeColor = cd.Color
                        Next
                    End If
                End If
            Case 2
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R3C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R3C1.Annotations(i).IsSelected Then
                            Multi_Chart_R3C1.Annotations(i).ForeColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R3C1.Annotations(i).ForeColor = cd.Color
                        Next
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same selected-or-all rule for note backgrounds; the dialog starts from this
    ''' button's BackColor.
    ''' </summary>
    Private Sub btn_multi_chart_annotation_back_colour_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_annotation_back_colour.Click
        chart_no = cb_select_chart.SelectedIndex
        Dim i As Integer = 0
        Dim cd As New System.Windows.Forms.ColorDialog
        cd.Color = btn_multi_chart_annotation_back_colour.BackColor
        cd.FullOpen = True
        Select Case chart_no
            Case 0
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R1C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R1C1.Annotations(i).IsSelected Then
                            Multi_Chart_R1C1.Annotations(i).BackColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R1C1.Annotations(i).BackColor = cd.Color
                        Next
                    End If
                End If
            Case 1
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R2C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R2C1.Annotations(i).IsSelected Then
                            Multi_Chart_R2C1.Annotations(i).BackColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R2C1.Annotations(i).BackColor = cd.Color
                        Next
                    End If
                End If
            Case 2
                If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim _anno_count As Integer = Multi_Chart_R3C1.Annotations.Count
                    Dim check_selected_state As Boolean = False
                    For i = 0 To _anno_count - 1
                        If Multi_Chart_R3C1.Annotations(i).IsSelected Then
                            Multi_Chart_R3C1.Annotations(i).BackColor = cd.Color
                            check_selected_state = True
                        End If
                    Next
                    If check_selected_state = False Then
                        For i = 0 To _anno_count - 1
                            Multi_Chart_R3C1.Annotations(i).BackColor = cd.Color
                        Next
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Makes note backgrounds transparent without a dialog, on the selected notes of the chosen
    ''' chart or on all of its notes when none is selected. A chart with no notes is left unchanged.
    ''' </summary>
    Private Sub btn_multi_chart_annotation_transparent_back_colour_Click(sender As Object, e As EventArgs) Handles btn_multi_chart_annotation_transparent_back_colour.Click
        chart_no = cb_select_chart.SelectedIndex
        Dim i As Integer = 0
        Select Case chart_no
            Case 0
                Dim _anno_count As Integer = Multi_Chart_R1C1.Annotations.Count
                Dim check_selected_state As Boolean = False
                For i = 0 To _anno_count - 1
                    If Multi_Chart_R1C1.Annotations(i).IsSelected Then
                        Multi_Chart_R1C1.Annotations(i).BackColor = Color.Transparent
                        check_selected_state = True
                    End If
                Next
                If check_selected_state = False Then
                    For i = 0 To _anno_count - 1
                        Multi_Chart_R1C1.Annotations(i).BackColor = Color.Transparent
                    Next
                End If
            Case 1
                Dim _anno_count As Integer = Multi_Chart_R2C1.Annotations.Count
                Dim check_selected_state As Boolean = False
                For i = 0 To _anno_count - 1
                    If Multi_Chart_R2C1.Annotations(i).IsSelected Then
                        Multi_Chart_R2C1.Annotations(i).BackColor = Color.Transparent
                        check_selected_state = True
                    End If
                Next
                If check_selected_state = False Then
                    For i = 0 To _anno_count - 1
                        Multi_Chart_R2C1.Annotations(i).BackColor = Color.Transparent
                    Next
                End If
            Case 2
                Dim _anno_count As Integer = Multi_Chart_R3C1.Annotations.Count
                Dim check_selected_state As Boolean = False
                For i = 0 To _anno_count - 1
                    If Multi_Chart_R3C1.Annotations(i).IsSelected Then
                        Multi_Chart_R3C1.Annotations(i).BackColor = Color.Transparent
                        check_selected_state = True
                    End If
                Next
                If check_selected_state = False Then
                    For i = 0 To _anno_count - 1
                        Multi_Chart_R3C1.Annotations(i).BackColor = Color.Transparent
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Replots all three charts from their stored combo choices. For each chart it sets chart_no,
    ''' loads that chart's stored indices into the combos and runs the plot button's handler, which
    ''' reads chart_no and so plots onto that chart. Each pass goes through the whole handler,
    ''' including its no-curve message for a chart whose three choices are all NONE.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        ' The visible chart choice is saved because the loop below overwrites chart_no and the
        ' curve combos.
        Dim selected_chart_no As Integer = cb_select_chart.SelectedIndex
        Dim Sel_Curve_idx As Integer = 0
        ' The loop changes chart_no and the curve combos but never cb_select_chart, so that
        ' combo's changed handler does not run during it.
        For Sel_Curve_idx = 0 To 2
            chart_no = Sel_Curve_idx
            plotset_curve_index()
            btn_plot_curves_to_chart.PerformClick()
        Next
        ' Repaints the form once, after all three charts have been replotted.
        Me.Refresh()
        ' Puts back the chart the user had selected before the loop, with its curve choices.
        chart_no = selected_chart_no
        ' This is called explicitly because assigning cb_select_chart the index it already holds
        ' does not raise SelectedIndexChanged, and the loop left the combos showing the bottom
        ' chart's choices.
        plotset_curve_index()
        cb_select_chart.SelectedIndex = selected_chart_no
    End Sub
    ''' <summary>
    ''' A right-click on any of the three charts opens the shared context menu at the cursor, using
    ''' coordinates relative to the clicked chart. The menu's refresh item replots all three charts,
    ''' whichever one was clicked.
    ''' </summary>
    Private Sub Multi_Chart_R1C1_MouseUp(sender As Object, e As MouseEventArgs) Handles Multi_Chart_R1C1.MouseUp
        If e.Button = MouseButtons.Right Then
            RefreshToolStripMenuItem.Text = "Refresh"
            CMS_Multichart.Show(Multi_Chart_R1C1, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub Multi_Chart_R2C1_MouseUp(sender As Object, e As MouseEventArgs) Handles Multi_Chart_R2C1.MouseUp
        If e.Button = MouseButtons.Right Then
            RefreshToolStripMenuItem.Text = "Refresh"
            CMS_Multichart.Show(Multi_Chart_R2C1, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub Multi_Chart_R3C1_MouseUp(sender As Object, e As MouseEventArgs) Handles Multi_Chart_R3C1.MouseUp
        If e.Button = MouseButtons.Right Then
            RefreshToolStripMenuItem.Text = "Refresh"
            CMS_Multichart.Show(Multi_Chart_R3C1, New Point(e.X, e.Y))
        End If
    End Sub
    ''' <summary>
    ''' Keeps chart_no in step with the visible chart choice and loads that chart's stored curve
    ''' choices into the combos. After a switch, the combos show what was last plotted on the newly
    ''' selected chart.
    ''' </summary>
    Private Sub cb_select_chart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_select_chart.SelectedIndexChanged
        chart_no = cb_select_chart.SelectedIndex
        plotset_curve_index()
    End Sub
    ''' <summary>
    ''' Copies the stored indices for chart chart_no into the three combos. The stored values came
    ''' from these same combos, so they stay in range while the item lists are unchanged; before a
    ''' chart's first plot they are 0 (NONE).
    ''' </summary>
    Private Sub plotset_curve_index()
        Select Case chart_no
            Case 0
                cb_select_curve1.SelectedIndex = Top_Selected_index_for_plot_click(0)
                cb_select_curve2.SelectedIndex = Top_Selected_index_for_plot_click(1)
                cb_select_curve3.SelectedIndex = Top_Selected_index_for_plot_click(2)
            Case 1
                cb_select_curve1.SelectedIndex = Middle_Selected_index_for_plot_click(0)
                cb_select_curve2.SelectedIndex = Middle_Selected_index_for_plot_click(1)
                cb_select_curve3.SelectedIndex = Middle_Selected_index_for_plot_click(2)
            Case 2
                cb_select_curve1.SelectedIndex = Bottom_Selected_index_for_plot_click(0)
                cb_select_curve2.SelectedIndex = Bottom_Selected_index_for_plot_click(1)
                cb_select_curve3.SelectedIndex = Bottom_Selected_index_for_plot_click(2)
        End Select
    End Sub

    ''' <summary>
    ''' Clicking a chart selects it in cb_select_chart, and the changed handler then restores that
    ''' chart's curve choices as well.
    ''' </summary>
    Private Sub Multi_Chart_R1C1_Click(sender As Object, e As EventArgs) Handles Multi_Chart_R1C1.Click
        cb_select_chart.SelectedIndex = 0
    End Sub

    Private Sub Multi_Chart_R2C1_Click(sender As Object, e As EventArgs) Handles Multi_Chart_R2C1.Click
        cb_select_chart.SelectedIndex = 1
    End Sub

    Private Sub Multi_Chart_R3C1_Click(sender As Object, e As EventArgs) Handles Multi_Chart_R3C1.Click
        cb_select_chart.SelectedIndex = 2
    End Sub
End Class

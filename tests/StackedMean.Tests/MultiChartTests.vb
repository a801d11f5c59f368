''' <summary>
''' Exercises the MultiChart_3X1 window, which plots chosen ratio curves into one of three stacked
''' charts. OpenMultiChart builds the same starting state for every test: it loads a two-row Gas
''' file, closes any MultiChart window left open, deletes all five reference curves, sets the base
''' level to 10 and loads curves into slots 2 and 4 before opening MultiChart. Choose then sets the
''' target chart and the three curve combos by index. Each test plots, annotates or refreshes
''' through the window's buttons and mouse events. Because the forms are shared default instances,
''' this setup is what keeps the tests independent.
''' </summary>
Public Class MultiChartTests

    Private Shared Function Points(series As Windows.Forms.DataVisualization.Charting.Series) As String()
        Return series.Points.Select(Function(p) p.XValue & ";" & p.YValues(0)).ToArray()
    End Function

    ''' <summary>Loads data with a BG pick and reference curves 2 and 4, then opens MultiChart.</summary>
    Private Shared Sub OpenMultiChart()
        Ui.OpenData(Ui.DataFile("multi.txt", "TWT Gas", "1 10", "2 30"))
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' An earlier test may have left MultiChart open; closing it lets the menu open
                   ' it again for this test.
                   If Ui.Forms.MultiChart_3X1.Visible Then Ui.Forms.MultiChart_3X1.Close()
                   ' All five slots are cleared so that only the curves loaded below, in slots 2
                   ' and 4, appear in the curve lists.
                   For Each delete_button In {main_window.btn_delete_reference_ratio_curve, main_window.btn_delete_reference_ratio_curve2, main_window.btn_delete_reference_ratio_curve3, main_window.btn_delete_reference_ratio_curve4, main_window.btn_delete_reference_ratio_curve5}
                       delete_button.PerformClick()
                   Next
                   main_window.EditBGToolStripMenuItem.PerformClick()
                   ' A base level of 10 makes the stacked mean / BG ratios in the tests easy to
                   ' check by hand.
                   Ui.Forms.Form_Edit_Water_Base_Level.tb_base_level_edit.Text = "10"
                   Ui.Forms.Form_Edit_Water_Base_Level.btn_base_level_edit_ok.PerformClick()
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.TSMI_load_ratio_curve2.PerformClick(), Ui.ChooseFile(Ui.DataFile("curve_b.txt", "X R", "1 0.5", "2 0.7")))
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.TSMI_load_ratio_curve4.PerformClick(), Ui.ChooseFile(Ui.DataFile("curve_d.txt", "X R", "1 3", "2 4")))
        Ui.Run(Sub() Ui.Forms.Stacked_mean.MultiChartToolStripMenuItem.PerformClick())
    End Sub

    ''' <summary>
    ''' Chart index 0 to 2 picks R1C1, R2C1 or R3C1. Curve indexes follow the combo order: NONE,
    ''' STACKED MEAN / BG, then the loaded curve files.
    ''' </summary>
    Private Shared Sub Choose(chart_index As Integer, curve1 As Integer, curve2 As Integer, curve3 As Integer)
        Dim multi = Ui.Forms.MultiChart_3X1
        multi.cb_select_chart.SelectedIndex = chart_index
        multi.cb_select_curve1.SelectedIndex = curve1
        multi.cb_select_curve2.SelectedIndex = curve2
        multi.cb_select_curve3.SelectedIndex = curve3
    End Sub

    <Fact>
    Public Sub C1_Opens_with_curve_lists_axes_and_colours_of_the_ratio_chart()
        OpenMultiChart()
        Ui.Run(Sub()
                   Dim multi = Ui.Forms.MultiChart_3X1
                   For Each combo In {multi.cb_select_curve1, multi.cb_select_curve2, multi.cb_select_curve3}
                       ' Loaded curves are listed by file name after the two fixed entries and in
                       ' slot order, so curve_b.txt (slot 2) comes before curve_d.txt (slot 4).
                       Assert.Equal({"NONE", "STACKED MEAN / BG", "curve_b.txt", "curve_d.txt"}, combo.Items.Cast(Of String))
                       Assert.Equal(0, combo.SelectedIndex)
                   Next
                   Assert.Equal("MultiChart(3X1) [MULTI]", multi.Text)
                   Dim ratio_area = Ui.Forms.Stacked_mean.Chart2_ratio_curve.ChartAreas(0)
                   For Each chart In {multi.Multi_Chart_R1C1, multi.Multi_Chart_R2C1, multi.Multi_Chart_R3C1}
                       Assert.Equal("TWT", chart.ChartAreas(0).AxisX.Title)
                       Assert.Equal("Stacked Mean / BG", chart.ChartAreas(0).AxisY.Title)
                       ' Each small chart copies the ratio chart's back and label colours, so it
                       ' follows the current theme.
                       Assert.Equal(ratio_area.BackColor, chart.ChartAreas(0).BackColor)
                       Assert.Equal(ratio_area.AxisX.LabelStyle.ForeColor, chart.ChartAreas(0).AxisX.LabelStyle.ForeColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub C2_Plots_the_chosen_curves_into_the_chosen_chart()
        OpenMultiChart()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Dim multi = Ui.Forms.MultiChart_3X1
                   ' Chart 1 is R2C1. Curve 1 is the stacked mean ratio, curve 2 is curve_d.txt
                   ' and curve 3 is NONE.
                   Choose(1, 1, 3, 0)
                   multi.btn_plot_curves_to_chart.PerformClick()
                   ' The ratios equal the running mean of Gas over the base level 10. At TWT 1 the
                   ' mean of 10 is 10, giving 1; at TWT 2 the mean of 10 and 30 is 20, giving 2.
                   Assert.Equal({"1;1", "2;2"}, Points(multi.Multi_Chart_R2C1.Series("Curve1")))
                   Assert.Equal({"1;3", "2;4"}, Points(multi.Multi_Chart_R2C1.Series("Curve2")))
                   ' A reference curve is plotted with its values unchanged and in the colour of
                   ' its series on the ratio chart.
                   Assert.Equal(Ui.Forms.Stacked_mean.Chart2_ratio_curve.Series("reference_ratio_curve4").Color, multi.Multi_Chart_R2C1.Series("Curve2").Color)
                   Assert.Equal(0, multi.Multi_Chart_R2C1.Series("Curve3").Points.Count)
                   Assert.Equal(0, multi.Multi_Chart_R1C1.Series("Curve1").Points.Count)
                   ' With every curve set to NONE, the next plot is refused with a message box and
                   ' leaves the chart empty.
                   Choose(1, 0, 0, 0)
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.MultiChart_3X1.btn_plot_curves_to_chart.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Assert.Equal({"Add Info: No Curve Selected."}, messages)
                   Assert.Equal(0, Ui.Forms.MultiChart_3X1.Multi_Chart_R2C1.Series("Curve1").Points.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub C3_Notes_change_the_selected_note_or_all_notes()
        OpenMultiChart()
        Dim small_font As New Font(FontFamily.GenericSansSerif, 7)
        Ui.Run(Sub()
                   Dim multi = Ui.Forms.MultiChart_3X1
                   multi.cb_select_chart.SelectedIndex = 0
                   multi.btn_multi_chart_add_annotation.PerformClick()
                   multi.btn_multi_chart_add_annotation.PerformClick()
                   Dim chart = multi.Multi_Chart_R1C1
                   Assert.Equal(2, chart.Annotations.Count)
                   ' The click lands 4 pixels inside the point 30% across and 25% down the chart,
                   ' and it selects only the second note.
                   Ui.Click(chart, CInt(chart.ClientSize.Width * 0.3) + 4, CInt(chart.ClientSize.Height * 0.25) + 4)
                   Assert.Equal({False, True}, chart.Annotations.Select(Function(a) a.IsSelected))
               End Sub)
        ' The font and colour choices go through modal dialogs and change only the selected note,
        ' as the next checks show.
        Ui.RunAnswering(Sub() Ui.Forms.MultiChart_3X1.btn_multi_chart_annotation_font.PerformClick(), Ui.ChooseFont(small_font))
        Ui.RunAnswering(Sub() Ui.Forms.MultiChart_3X1.btn_multi_chart_annotation_fore_colour.PerformClick(), Ui.ChooseColour(Color.Yellow))
        Ui.RunAnswering(Sub() Ui.Forms.MultiChart_3X1.btn_multi_chart_annotation_back_colour.PerformClick(), Ui.ChooseColour(Color.Navy))
        Ui.Run(Sub()
                   Dim notes = Ui.Forms.MultiChart_3X1.Multi_Chart_R1C1.Annotations
                   Assert.Equal(7.0F, notes(1).Font.Size)
                   Assert.NotEqual(7.0F, notes(0).Font.Size)
                   Assert.Equal({Color.White.ToArgb(), Color.Yellow.ToArgb()}, notes.Select(Function(a) a.ForeColor.ToArgb()))
                   ' The unselected note keeps white text on the back colour (0, 128, 255).
                   Assert.Equal({Color.FromArgb(0, 128, 255).ToArgb(), Color.Navy.ToArgb()}, notes.Select(Function(a) a.BackColor.ToArgb()))

                   ' Delete removes the selected note and leaves the other one unselected.
                   Ui.Forms.MultiChart_3X1.btn_multi_chart_delete_annotation.PerformClick()
                   Assert.Equal(1, notes.Count)
                   Assert.False(notes(0).IsSelected)
                   Ui.Forms.MultiChart_3X1.btn_multi_chart_add_annotation.PerformClick()
                   ' The transparent back colour button changes every note, not only the selected
                   ' one.
                   Ui.Forms.MultiChart_3X1.btn_multi_chart_annotation_transparent_back_colour.PerformClick()
                   Assert.All(notes, Sub(a) Assert.Equal(Color.Transparent, a.BackColor))
                   ' This single delete press leaves no notes, although two were present.
                   Ui.Forms.MultiChart_3X1.btn_multi_chart_delete_annotation.PerformClick()
                   Assert.Equal(0, notes.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub C4_Refresh_replots_all_charts_and_a_click_selects_a_chart()
        OpenMultiChart()
        Ui.Run(Sub()
                   Dim multi = Ui.Forms.MultiChart_3X1
                   Choose(0, 1, 0, 0)
                   multi.btn_plot_curves_to_chart.PerformClick()
                   Choose(1, 0, 1, 0)
                   multi.btn_plot_curves_to_chart.PerformClick()
                   Choose(2, 0, 0, 2)
                   multi.btn_plot_curves_to_chart.PerformClick()

                   ' Replotting the ratio curve with 20 in place of 10 halves the stacked mean
                   ' ratios, 10 / 20 = 0.5 and 20 / 20 = 1, which the refreshed charts show below.
                   Ui.Forms.Stacked_mean.plot_ratio_curve(20)
                   ' A left click on a chart selects it in cb_select_chart and loads that chart's
                   ' curve choices into the three combos.
                   Ui.Click(multi.Multi_Chart_R1C1, 5, 5)
                   Assert.Equal(0, multi.cb_select_chart.SelectedIndex)
                   Ui.Click(multi.Multi_Chart_R1C1, 50, 50, MouseButtons.Right)
                   Assert.True(multi.CMS_Multichart.Visible)
                   ' Refresh from the right-click menu replots all three charts. curve_b.txt in
                   ' R3C1 keeps 0.5 and 0.7 because it does not depend on the base level.
                   multi.RefreshToolStripMenuItem.PerformClick()
                   multi.CMS_Multichart.Close()

                   Assert.Equal({"1;0.5", "2;1"}, Points(multi.Multi_Chart_R1C1.Series("Curve1")))
                   Assert.Equal({"1;0.5", "2;1"}, Points(multi.Multi_Chart_R2C1.Series("Curve2")))
                   Assert.Equal({"1;0.5", "2;0.7"}, Points(multi.Multi_Chart_R3C1.Series("Curve3")))
                   Assert.Equal(0, multi.cb_select_chart.SelectedIndex)
                   Assert.Equal({1, 0, 0}, {multi.cb_select_curve1.SelectedIndex, multi.cb_select_curve2.SelectedIndex, multi.cb_select_curve3.SelectedIndex})

                   Ui.Click(multi.Multi_Chart_R3C1, 5, 5)
                   Assert.Equal(2, multi.cb_select_chart.SelectedIndex)
                   Assert.Equal({0, 0, 2}, {multi.cb_select_curve1.SelectedIndex, multi.cb_select_curve2.SelectedIndex, multi.cb_select_curve3.SelectedIndex})
               End Sub)
    End Sub
End Class

''' <summary>
''' Drives the main window and its dialogs through Ui, as a user would, and checks the charts,
''' labels and messages that result. Every test first opens the same four-row file, and most then
''' set the background (BG) and on-structure (OS1, OS2) levels through the Levels menu dialogs. They
''' then check the pick lines, the ratio labels, the ratio curve or the BG reference form. Ui.Run
''' carries out a block of clicks and asserts. A click that raises a message box, colour dialog or
''' file dialog goes through Ui.RunAnswering with an answer such as Ui.Message, which gathers the
''' message texts into a list. Forms are reached through Ui.Forms, so the BG reference form may
''' already be open when a test starts, which is why some tests close it first.
''' </summary>
Public Class LevelAndReferenceTests

    ''' <summary>
    ''' Renders each point as X;first Y, so a whole series compares as one string array; whole
    ''' numbers print without decimals, e.g. 4;10 and 2;1.5.
    ''' </summary>
    Private Shared Function Points(series As Windows.Forms.DataVisualization.Charting.Series) As String()
        Return series.Points.Select(Function(p) p.XValue & ";" & p.YValues(0)).ToArray()
    End Function

    ''' <summary>Opens the data file every test here starts from: X 1 to 4, Y 10 to 40.</summary>
    Private Shared Sub OpenLevelData()
        ' The pick lines expected below span this X range, 1 to 4, and the header's first name TWT
        ' is the X axis title that E1 expects.
        Ui.OpenData(Ui.DataFile("levels.txt", "TWT Gas", "1 10", "2 20", "3 30", "4 40"))
    End Sub

    ''' <summary>Types a level into an edit dialog opened from the main window's Levels menu and
    ''' presses O.K.</summary>
    Private Shared Sub SetLevel(menu_item As Func(Of ToolStripMenuItem), level_box As Func(Of TextBox), ok As Func(Of Button), level As String)
        ' The controls come in as functions, so each is looked up inside Ui.Run after the menu
        ' click rather than when SetLevel is called.
        Ui.Run(Sub()
                   menu_item().PerformClick()
                   level_box().Text = level
                   ok().PerformClick()
               End Sub)
    End Sub

    Private Shared Sub SetBG(level As String)
        SetLevel(Function() Ui.Forms.Stacked_mean.EditBGToolStripMenuItem, Function() Ui.Forms.Form_Edit_Water_Base_Level.tb_base_level_edit, Function() Ui.Forms.Form_Edit_Water_Base_Level.btn_base_level_edit_ok, level)
    End Sub

    Private Shared Sub SetOS1(level As String)
        SetLevel(Function() Ui.Forms.Stacked_mean.EditOS1ToolStripMenuItem, Function() Ui.Forms.Form_Edit_OS1_Base_Level.tb_OS1_base_level_edit, Function() Ui.Forms.Form_Edit_OS1_Base_Level.btn_base_level_edit_ok, level)
    End Sub

    Private Shared Sub SetOS2(level As String)
        SetLevel(Function() Ui.Forms.Stacked_mean.EditOS2ToolStripMenuItem, Function() Ui.Forms.Form_Edit_OS2_Base_Level.tb_OS2_base_level_edit, Function() Ui.Forms.Form_Edit_OS2_Base_Level.btn_base_level_edit_ok, level)
    End Sub

    ''' <summary>
    ''' This closes the form only when it is visible; the tests that call it later open the form
    ''' again from the menu once their own levels are set.
    ''' </summary>
    Private Shared Sub CloseBGReference()
        Ui.Run(Sub()
                   If Ui.Forms.BG_Reference_form.Visible Then Ui.Forms.BG_Reference_form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub E1_Edit_BG_draws_pick_labels_ratios_and_ratio_curve()
        OpenLevelData()
        ' With OS1 30 and OS2 5 set first, a BG of 10 gives the ratios checked below: 30/10 = 3
        ' and 5/10 = 0.5.
        SetOS1("30")
        SetOS2("5")
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.EditBGToolStripMenuItem.PerformClick()
                   Dim dialog = Ui.Forms.Form_Edit_Water_Base_Level
                   dialog.tb_base_level_edit.Text = "10"
                   ' Apply updates the main window but leaves the dialog open; OK, used later,
                   ' also closes it.
                   dialog.btn_base_level_edit_apply.PerformClick()
                   Assert.True(dialog.Visible)
                   Dim main_window = Ui.Forms.Stacked_mean
                   ' The pick is a horizontal line at the level, across the data's X range from 1
                   ' to 4.
                   Assert.Equal({"1;10", "4;10"}, Points(main_window.Chart1.Series("Background Pick")))
                   Assert.Equal("10", main_window.lbl_water_base.Text)
                   Assert.Equal("3", main_window.lbl_ratio_oil_water_base.Text)
                   Assert.Equal("0.5", main_window.lbl_ratio_gas_water_base.Text)
                   ' The expected Y values equal the running mean of the Gas column (10, 15, 20,
                   ' 25) divided by the level 10.
                   Assert.Equal({"1;1", "2;1.5", "3;2", "4;2.5"}, Points(main_window.Chart2_ratio_curve.Series("Stkd_mean_by_BG")))
                   Assert.Equal("TWT", main_window.Chart2_ratio_curve.ChartAreas(0).AxisX.Title)
                   ' The non-numeric text is only typed here; it is applied under RunAnswering,
                   ' since that click raises a message box that must be answered.
                   dialog.tb_base_level_edit.Text = "abc"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Form_Edit_Water_Base_Level.btn_base_level_edit_apply.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Assert.Equal({"Non Numeric Value Entered: Please enter numeric value only."}, messages)
                   ' The refused value leaves the earlier level 10 in place.
                   Assert.Equal("10", Ui.Forms.Stacked_mean.lbl_water_base.Text)
                   Dim dialog = Ui.Forms.Form_Edit_Water_Base_Level
                   dialog.tb_base_level_edit.Text = "20"
                   dialog.btn_base_level_edit_ok.PerformClick()
                   Assert.False(dialog.Visible)
                   Assert.Equal("20", Ui.Forms.Stacked_mean.lbl_water_base.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub E2_Edit_OS1_draws_pick_labels_ratios_and_reference_line()
        OpenLevelData()
        CloseBGReference()
        ' With BG 10 and OS2 60 set first, an OS1 of 20 gives oil/water 20/10 = 2 and gas/oil
        ' 60/20 = 3.
        SetBG("10")
        SetOS2("60")
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.EditOS1ToolStripMenuItem.PerformClick()
                   Dim dialog = Ui.Forms.Form_Edit_OS1_Base_Level
                   dialog.tb_OS1_base_level_edit.Text = "20"
                   dialog.btn_base_level_edit_apply.PerformClick()
                   Assert.True(dialog.Visible)
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"1;20", "4;20"}, Points(main_window.Chart1.Series("On-Structure1 Pick")))
                   Assert.Equal("20", main_window.lbl_oil_base.Text)
                   Assert.Equal("2", main_window.lbl_ratio_oil_water_base.Text)
                   Assert.Equal("3", main_window.lbl_ratio_gas_oil_base.Text)
                   dialog.tb_OS1_base_level_edit.Text = "abc"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Form_Edit_OS1_Base_Level.btn_base_level_edit_apply.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Assert.Equal({"Non Numeric Value Entered: Please enter numeric value only."}, messages)
                   ' Cancel after the refused entry keeps the applied level 20.
                   Ui.Forms.Form_Edit_OS1_Base_Level.btn_base_level_edit_cancel.PerformClick()
                   Assert.Equal("20", Ui.Forms.Stacked_mean.lbl_oil_base.Text)
                   ' The reference form opened now draws the OS1 level as Picked_OS1 over X 1 to
                   ' 4.
                   Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick()
                   Assert.Equal({"1;20", "4;20"}, Points(Ui.Forms.BG_Reference_form.Chart1_BG_Reference.Series("Picked_OS1")))
               End Sub)
    End Sub

    <Fact>
    Public Sub E3_Edit_OS2_draws_pick_labels_ratios_and_reference_line()
        OpenLevelData()
        CloseBGReference()
        ' With BG 10 and OS1 20 set first, an OS2 of 50 gives gas/water 50/10 = 5 and gas/oil
        ' 50/20 = 2.5.
        SetBG("10")
        SetOS1("20")
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.EditOS2ToolStripMenuItem.PerformClick()
                   Dim dialog = Ui.Forms.Form_Edit_OS2_Base_Level
                   dialog.tb_OS2_base_level_edit.Text = "50"
                   dialog.btn_base_level_edit_apply.PerformClick()
                   Assert.True(dialog.Visible)
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal({"1;50", "4;50"}, Points(main_window.Chart1.Series("On-Structure2 Pick")))
                   Assert.Equal("50", main_window.lbl_gas_base.Text)
                   Assert.Equal("5", main_window.lbl_ratio_gas_water_base.Text)
                   Assert.Equal("2.5", main_window.lbl_ratio_gas_oil_base.Text)
                   dialog.tb_OS2_base_level_edit.Text = "abc"
               End Sub)
        ' The dialog is captured before the click, so IsDisposed is checked on the very instance
        ' that was clicked.
        Dim os2_dialog As Form = Nothing
        Ui.RunAnswering(Sub()
                            os2_dialog = Ui.Forms.Form_Edit_OS2_Base_Level
                            ' OK with non-numeric text shows the message and still closes and
                            ' disposes the dialog, while the level stays 50.
                            Ui.Forms.Form_Edit_OS2_Base_Level.btn_base_level_edit_ok.PerformClick()
                        End Sub, Ui.Message(messages))
        Ui.Run(Sub()
                   Assert.Equal({"Non Numeric Value Entered: Please enter numeric value only."}, messages)
                   Assert.True(os2_dialog.IsDisposed)
                   Assert.Equal("50", Ui.Forms.Stacked_mean.lbl_gas_base.Text)
                   Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick()
                   Assert.Equal({"1;50", "4;50"}, Points(Ui.Forms.BG_Reference_form.Chart1_BG_Reference.Series("Picked_OS2")))
               End Sub)
    End Sub

    <Fact>
    Public Sub B1_BG_Reference_opens_with_picked_lines_in_pick_colour()
        OpenLevelData()
        CloseBGReference()
        SetBG("10")
        SetOS1("20")
        SetOS2("30")
        ' Ui.ChooseColour answers the colour dialog with Teal, which becomes the BG pick colour.
        Ui.RunAnswering(Sub() Ui.Forms.Stacked_mean.btn_BG_pick_curve_colour.PerformClick(), Ui.ChooseColour(Color.Teal))
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick()
                   Dim chart = Ui.Forms.BG_Reference_form.Chart1_BG_Reference
                   Assert.Equal({"1;10", "4;10"}, Points(chart.Series("Picked_BG")))
                   ' The colours are compared by ARGB because Color equality also compares whether
                   ' a colour is a named one, so an equal colour built from numbers would not
                   ' equal Color.Teal.
                   Assert.Equal(Color.Teal.ToArgb(), chart.Series("Picked_BG").Color.ToArgb())
                   Assert.Equal({"1;20", "4;20"}, Points(chart.Series("Picked_OS1")))
                   Assert.Equal({"1;30", "4;30"}, Points(chart.Series("Picked_OS2")))
                   ' The bracketed part matches the data file name levels.txt, upper-cased and
                   ' without its extension.
                   Assert.Equal("BG Reference Plot [LEVELS]", Ui.Forms.BG_Reference_form.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub B2_B3_Reference_BG_file_reads_with_or_without_header_and_clears()
        OpenLevelData()
        Ui.Run(Sub() Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick())
        ' The header file mixes space- and comma-separated rows and the plain file is
        ' tab-separated; each of them loads below, so each separator is accepted.
        Dim with_header = Ui.DataFile("bg_header.txt", "TWT Min Max", "1 2 3", "2,3,4")
        Dim no_header = Ui.DataFile("bg_plain.txt", "5" & vbTab & "6" & vbTab & "7")
        Dim not_numbers = Ui.DataFile("bg_bad.txt", "a b c")
        Dim messages As New List(Of String)
        Ui.RunAnswering(Sub() Ui.Forms.BG_Reference_form.TSMI_load_BG_file.PerformClick(), Ui.ChooseFile(with_header, 1))
        Ui.Run(Sub()
                   Dim chart = Ui.Forms.BG_Reference_form.Chart1_BG_Reference
                   ' The first column is X; the second fills the minimum series and the third the
                   ' maximum.
                   Assert.Equal({"1;2", "2;3"}, Points(chart.Series("BG_Minimum_Level")))
                   Assert.Equal({"1;3", "2;4"}, Points(chart.Series("BG_Maximum_Level")))
                   Assert.True(Ui.Forms.BG_Reference_form.TSMI_clear_BG_file.Enabled)
               End Sub)
        ' Loading a second file replaces the first file's points rather than adding to them, as
        ' the single 5;6 point shows below.
        Ui.RunAnswering(Sub() Ui.Forms.BG_Reference_form.TSMI_load_BG_file.PerformClick(), Ui.ChooseFile(no_header, 2))
        ' A file of only non-numeric fields raises one error message and leaves the points from
        ' the previous load in place.
        Ui.RunAnswering(Sub() Ui.Forms.BG_Reference_form.TSMI_load_BG_file.PerformClick(), Ui.ChooseFile(not_numbers, 2), Ui.Message(messages))
        Ui.Run(Sub()
                   Dim chart = Ui.Forms.BG_Reference_form.Chart1_BG_Reference
                   Assert.Single(messages)
                   Assert.StartsWith("File Could Not Be Opened!: ", messages(0))
                   Assert.Equal({"5;6"}, Points(chart.Series("BG_Minimum_Level")))
                   Assert.Equal({"5;7"}, Points(chart.Series("BG_Maximum_Level")))

                   ' Clear empties both series and disables its own menu item until the next load.
                   Ui.Forms.BG_Reference_form.TSMI_clear_BG_file.PerformClick()
                   Assert.Equal(0, chart.Series("BG_Minimum_Level").Points.Count)
                   Assert.Equal(0, chart.Series("BG_Maximum_Level").Points.Count)
                   Assert.False(Ui.Forms.BG_Reference_form.TSMI_clear_BG_file.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub B4_X_axis_label_items_keep_one_checked()
        OpenLevelData()
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick()
                   Dim reference = Ui.Forms.BG_Reference_form
                   reference.DepthToolStripMenuItem.PerformClick()
                   Assert.Equal("Depth", reference.Chart1_BG_Reference.ChartAreas(0).AxisX.Title)
                   reference.TWTToolStripMenuItem.PerformClick()
                   Assert.Equal("TWT", reference.Chart1_BG_Reference.ChartAreas(0).AxisX.Title)
                   Assert.Equal({True, False, False}, {reference.TWTToolStripMenuItem.Checked, reference.DepthToolStripMenuItem.Checked, reference.TWTDepthToolStripMenuItem.Checked})
                   reference.TWTDepthToolStripMenuItem.PerformClick()
                   Assert.Equal("TWT/Depth", reference.Chart1_BG_Reference.ChartAreas(0).AxisX.Title)
                   Assert.Equal({False, False, True}, {reference.TWTToolStripMenuItem.Checked, reference.DepthToolStripMenuItem.Checked, reference.TWTDepthToolStripMenuItem.Checked})
               End Sub)
    End Sub

    <Fact>
    Public Sub B5_Axes_dialog_applies_limits_and_refuses_bad_values()
        OpenLevelData()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Ui.Forms.Stacked_mean.BGReferencePlotToolStripMenuItem.PerformClick()
                   Dim axis_x = Ui.Forms.BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX
                   ' The limit is set directly so the axes dialog can be seen to read the chart's
                   ' current values.
                   axis_x.Maximum = 8
                   ' OnDoubleClick is protected, so it is reached by reflection to raise the
                   ' chart's DoubleClick, which opens the axes dialog.
                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ui.Forms.BG_Reference_form.Chart1_BG_Reference, {EventArgs.Empty})
                   Dim axes = Ui.Forms.Axes_Setting_BG_Reference_Chart
                   Assert.True(axes.Visible)
                   Assert.Equal("8", axes.tb_axis_x_max_BGRC.Text)
                   axes.tb_axis_x_min_BGRC.Text = "0"
                   axes.tb_axis_x_max_BGRC.Text = "5"
                   axes.tb_axis_x_interval_BGRC.Text = "1"
                   axes.tb_axis_y_min_BGRC.Text = "10"
                   axes.tb_axis_y_max_BGRC.Text = "50"
                   axes.tb_axis_y_interval_BGRC.Text = "10"
                   axes.btn_axes_set_BG_ref_chart_ok.PerformClick()
                   Dim area = Ui.Forms.BG_Reference_form.Chart1_BG_Reference.ChartAreas(0)
                   ' For Y the interval is compared through the Y axis grid interval, while for X
                   ' it is compared through AxisX.Interval.
                   Assert.Equal({0.0, 5.0, 1.0, 10.0, 50.0, 10.0}, {area.AxisX.Minimum, area.AxisX.Maximum, area.AxisX.Interval, area.AxisY.Minimum, area.AxisY.Maximum, area.AxisY.MajorGrid.Interval})
                   ' A minimum of 5 with a maximum of 5 is refused with the greater-than message,
                   ' so equal limits are refused too.
                   axes.tb_axis_x_min_BGRC.Text = "5"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Axes_Setting_BG_Reference_Chart.btn_axes_set_BG_ref_chart_ok.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Ui.Forms.Axes_Setting_BG_Reference_Chart.tb_axis_x_min_BGRC.Text = "0"
                   ' A non-numeric Y maximum gives the general failure message, and the Y maximum
                   ' stays at 50.
                   Ui.Forms.Axes_Setting_BG_Reference_Chart.tb_axis_y_max_BGRC.Text = "high"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Axes_Setting_BG_Reference_Chart.btn_axes_set_BG_ref_chart_ok.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   ' There are exactly two messages, one for each refused OK click.
                   Assert.Equal(2, messages.Count)
                   Assert.EndsWith(": Axis X minimum value cannot be greater than Maximum value.", messages(0))
                   Assert.StartsWith("Axes could not be set!: ", messages(1))
                   Assert.Equal(50.0, Ui.Forms.BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Maximum)
                   Dim axes = Ui.Forms.Axes_Setting_BG_Reference_Chart
                   ' Cancel closes and disposes the dialog.
                   axes.btn_axes_set_BG_ref_chart_cancel.PerformClick()
                   Assert.True(axes.IsDisposed)
               End Sub)
    End Sub
End Class

''' <summary>
''' Lets the user view and change the axis limits and intervals of the first chart area on
''' BG_Reference_form's chart. Load copies the current X and Y values into six text boxes. OK checks
''' them and writes them back. Cancel closes without touching the chart.
''' </summary>
Public Class Axes_Setting_BG_Reference_Chart
    Private Sub btn_axes_set_BG_ref_chart_ok_Click(sender As Object, e As EventArgs) Handles btn_axes_set_BG_ref_chart_ok.Click

        Try
            ' Equal limits are rejected too, since the test is >= rather than >: a minimum of 5
            ' and a maximum of 5 shows the message and leaves the axes unchanged. A non-numeric
            ' limit throws here and goes to the Catch.
            If Double.Parse(tb_axis_x_min_BGRC.Text) >= Double.Parse(tb_axis_x_max_BGRC.Text) Then
                MsgBox("Axis X minimum value cannot be greater than Maximum value.", MsgBoxStyle.Information)
                Exit Sub
            ElseIf Double.Parse(tb_axis_y_min_BGRC.Text) >= Double.Parse(tb_axis_y_max_BGRC.Text) Then
                MsgBox("Axis Y minimum value cannot be greater than Maximum value.", MsgBoxStyle.Information)
                Exit Sub
            Else
                ' The limits are parsed above and both intervals here, before any axis value
                ' changes, so a non-numeric entry leaves the chart as it was.
                Double.Parse(tb_axis_x_interval_BGRC.Text)
                Double.Parse(tb_axis_y_interval_BGRC.Text)
                ' The Text strings are converted to Double on assignment. Each interval goes to
                ' the major grid, the tick marks and the axis itself, so lines, ticks and labels
                ' keep the same spacing.
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Minimum = tb_axis_x_min_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Maximum = tb_axis_x_max_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.MajorGrid.Interval = tb_axis_x_interval_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.MajorTickMark.Interval = tb_axis_x_interval_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Interval = tb_axis_x_interval_BGRC.Text

                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Minimum = tb_axis_y_min_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Maximum = tb_axis_y_max_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.MajorGrid.Interval = tb_axis_y_interval_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.MajorTickMark.Interval = tb_axis_y_interval_BGRC.Text
                BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Interval = tb_axis_y_interval_BGRC.Text
            End If
        Catch ex As Exception
            ' Reached when parsing or an axis assignment throws. The exception text is shown under
            ' the fixed line.
            MsgBox("Error message: Incorrect values entered." & vbNewLine & vbNewLine & ex.Message,, "Axes could not be set!")
        End Try

    End Sub

    Private Sub Axes_Setting_BG_Reference_Chart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The boxes are filled from the live axes, so pressing OK without editing sends back the
        ' text produced by ToString.
        tb_axis_x_min_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Minimum.ToString
        tb_axis_x_max_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Maximum.ToString
        tb_axis_x_interval_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisX.Interval.ToString

        tb_axis_y_min_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Minimum.ToString
        tb_axis_y_max_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Maximum.ToString
        tb_axis_y_interval_BGRC.Text = BG_Reference_form.Chart1_BG_Reference.ChartAreas(0).AxisY.Interval.ToString
        ' The window title ends with the upper-cased file name shown on the Stacked_mean label.
        Me.Text = "BG Reference Chart Axes Setting" & " [" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"
    End Sub

    Private Sub btn_axes_set_BG_ref_chart_cancel_Click(sender As Object, e As EventArgs) Handles btn_axes_set_BG_ref_chart_cancel.Click
        ' Closes without reading the boxes, so edits not applied with OK are lost.
        Me.Close()
    End Sub
End Class

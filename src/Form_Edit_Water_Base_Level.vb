''' <summary>
''' A dialog that lets the user set the water background level shown on the Stacked_mean form.
''' Applying a level redraws the "Background Pick" line across the chart's current x-axis range and
''' updates the water base label. It then recomputes the oil/water and gas/water ratio labels from
''' the label text and replots the ratio curve. On load, the form copies the current level into its
''' text box and matches the colour scheme ticked in Stacked_mean's menu. OK applies the level and
''' then closes, Apply applies and keeps the dialog open, and Cancel just closes.
''' </summary>
Public Class Form_Edit_Water_Base_Level
    ''' <summary>
    ''' Cancel does not undo anything an earlier Apply already wrote to Stacked_mean.
    ''' </summary>
    Private Sub btn_base_level_edit_cancel_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_base_level_edit_ok_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_ok.Click
        ' The form closes even when BG_change rejected the input or reported an error.
        Call BG_change()
        Me.Close()
    End Sub

    Private Sub btn_base_level_edit_apply_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_apply.Click
        ' The dialog stays open, so several levels can be tried in turn.
        Call BG_change()
    End Sub
    ''' <summary>
    ''' Any exception from parsing the axis or base labels or from plotting is caught and shown, and
    ''' steps that finished before it stay applied.
    ''' </summary>
    Private Sub BG_change()
        Try ' Error trapping 
            ' check the text is numeric or not before changing value if not cancel all the tasks
            If Not IsNumeric(tb_base_level_edit.Text) Then
                MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Non Numeric Value Entered")
                Exit Sub
            End If

            Dim bg As Double = Double.Parse(tb_base_level_edit.Text)

            ' Clearing first keeps the series at exactly two points, so each apply replaces the
            ' line instead of adding to it.
            Stacked_mean.Chart1.Series("Background Pick").Points.Clear()

            ' Both points share the same y value, so the line is horizontal across the axis range;
            ' for example, min 0, max 500 and level 12.5 give (0, 12.5) and (500, 12.5).
            Stacked_mean.Chart1.Series("Background Pick").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_min.Text), bg)
            Stacked_mean.Chart1.Series("Background Pick").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_max.Text), bg)
            ' G8 keeps at most eight significant digits, so 1.23456789 is shown as 1.2345679, and
            ' the ratios below are parsed from this rounded label rather than from bg.
            Stacked_mean.lbl_water_base.Text = bg.ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)

            ' An empty oil or gas label skips that ratio and leaves its old text in place.
            If Stacked_mean.lbl_water_base.Text IsNot Nothing And Stacked_mean.lbl_oil_base.Text IsNot Nothing And Stacked_mean.lbl_gas_base.Text IsNot Nothing Then
                If Stacked_mean.lbl_oil_base.Text <> "" Then
                    ' A water base of zero skips the division and keeps the previous ratio; oil 30
                    ' over water 12.5 gives 2.4.
                    If (Double.Parse(Stacked_mean.lbl_water_base.Text) <> 0) Then Stacked_mean.lbl_ratio_oil_water_base.Text = (Double.Parse(Stacked_mean.lbl_oil_base.Text) / Double.Parse(Stacked_mean.lbl_water_base.Text)).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
                End If
                If Stacked_mean.lbl_gas_base.Text <> "" Then
                    If (Double.Parse(Stacked_mean.lbl_water_base.Text) <> 0) Then Stacked_mean.lbl_ratio_gas_water_base.Text = (Double.Parse(Stacked_mean.lbl_gas_base.Text) / Double.Parse(Stacked_mean.lbl_water_base.Text)).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
                End If
            End If

            ' The replot runs after the labels change, so it sees the updated values.
            Call Stacked_mean.plot_ratio_curve(bg)
            Stacked_mean.Chart1.Series("Background Pick").IsVisibleInLegend = True
        Catch ex As Exception
            MsgBox("Something bad occurs." & vbCrLf & "Error message:" & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub Form_Edit_Water_Base_Level_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The box is seeded with the current level, so pressing OK without editing re-applies the
        ' same value.
        Me.tb_base_level_edit.Text = Stacked_mean.lbl_water_base.Text
        Me.Text = "Edit BG [" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"

        Call Edit_Water_Base_Level_Form_colour()
    End Sub
    Private Sub Edit_Water_Base_Level_Form_colour()
        ' The Black option is checked before AntiqueWhite, so it wins if both are ticked; with
        ' neither ticked, the form uses a white background.
        If Stacked_mean.ToolStripMenu_Black.CheckState = CheckState.Checked Then
            Me.BackColor = System.Drawing.Color.Black

            Me.btn_base_level_edit_apply.BackColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
            Me.btn_base_level_edit_apply.ForeColor = System.Drawing.Color.White

            Me.btn_base_level_edit_ok.BackColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
            Me.btn_base_level_edit_ok.ForeColor = System.Drawing.Color.White

            Me.btn_base_level_edit_cancel.BackColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
            Me.btn_base_level_edit_cancel.ForeColor = System.Drawing.Color.White

        ElseIf Stacked_mean.ToolStripMenu_AntiqueWhite.CheckState = CheckState.Checked Then
            Me.BackColor = System.Drawing.Color.AntiqueWhite

            Me.btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_apply.ForeColor = System.Drawing.Color.Black

            Me.btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_ok.ForeColor = System.Drawing.Color.Black

            Me.btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_cancel.ForeColor = System.Drawing.Color.Black
        Else
            Me.BackColor = System.Drawing.Color.White

            Me.btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_apply.ForeColor = System.Drawing.Color.Black

            Me.btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_ok.ForeColor = System.Drawing.Color.Black

            Me.btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
            Me.btn_base_level_edit_cancel.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
End Class

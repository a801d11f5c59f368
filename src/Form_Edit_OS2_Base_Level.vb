' Dialog for changing one base level that lives on the Stacked_mean form, kept in lbl_gas_base. On
' load it copies lbl_gas_base into the text box and takes its colours from whichever theme menu
' item is checked on Stacked_mean. OK and Apply both call OS2_Base_change. That method checks the
' entry and redraws the "On-Structure2 Pick" series as a flat line across the x-axis range. It
' then stores the value in lbl_gas_base, recomputes the gas/water and gas/oil ratio labels and
' passes the value to OS2_plot_on_BG_Reference. Cancel only closes, so anything already applied
' stays.
Option Strict On

Public Class Form_Edit_OS2_Base_Level
    Private Sub btn_base_level_edit_cancel_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog closes even when the entry is rejected, because OS2_Base_change reports problems
    ''' itself and returns nothing to the caller.
    ''' </summary>
    Private Sub btn_base_level_edit_ok_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_ok.Click
        OS2_Base_change()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies without closing, so several values can be tried in a row.
    ''' </summary>
    Private Sub btn_base_level_edit_apply_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_apply.Click
        OS2_Base_change()
    End Sub

    Private Sub OS2_Base_change()
        Try
            ' Rejects non-numeric text before parsing, so the user gets a specific message instead
            ' of the generic one in the Catch.
            If Not IsNumeric(tb_OS2_base_level_edit.Text) Then
                MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical, "Non Numeric Value Entered")
                Exit Sub
            End If

            Dim OS2_base_value As Double = Double.Parse(tb_OS2_base_level_edit.Text)

            'OS2 Base
            Stacked_mean.Chart1.Series.Item("On-Structure2 Pick").Points.Clear()

            ' Clearing first and then adding points at the axis minimum and maximum draws a single
            ' horizontal line; e.g. min 0, max 100 and value 2.5 give (0, 2.5) and (100, 2.5).
            ' Without the Clear, each apply would add more points.
            Stacked_mean.Chart1.Series.Item("On-Structure2 Pick").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_min.Text), OS2_base_value)
            Stacked_mean.Chart1.Series.Item("On-Structure2 Pick").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_max.Text), OS2_base_value)

            ' G8 keeps at most eight significant digits, so 1.23456789 is shown as 1.2345679, and
            ' the ratios below are computed from this rounded text.
            Stacked_mean.lbl_gas_base.Text = OS2_base_value.ToString("G8", System.Globalization.NumberFormatInfo.CurrentInfo)

            ' A ratio is recomputed only when its denominator label is non-empty and non-zero;
            ' otherwise the old ratio text stays. E.g. gas 3 and water 1.5 give 2.
            If Stacked_mean.lbl_water_base.Text IsNot Nothing And Stacked_mean.lbl_oil_base.Text IsNot Nothing And Stacked_mean.lbl_gas_base.Text IsNot Nothing Then
                If Not Stacked_mean.lbl_water_base.Text = "" Then
                    If Not Double.Parse(Stacked_mean.lbl_water_base.Text) = 0 Then Stacked_mean.lbl_ratio_gas_water_base.Text = (Double.Parse(Stacked_mean.lbl_gas_base.Text) / Double.Parse(Stacked_mean.lbl_water_base.Text)).ToString("G8", System.Globalization.NumberFormatInfo.CurrentInfo)
                End If
                If Not Stacked_mean.lbl_oil_base.Text = "" Then
                    If Not Double.Parse(Stacked_mean.lbl_oil_base.Text) = 0 Then Stacked_mean.lbl_ratio_gas_oil_base.Text = (Double.Parse(Stacked_mean.lbl_gas_base.Text) / Double.Parse(Stacked_mean.lbl_oil_base.Text)).ToString("G8", System.Globalization.NumberFormatInfo.CurrentInfo)
                End If
            End If

            Stacked_mean.Chart1.Series.Item("On-Structure2 Pick").IsVisibleInLegend = True

            ' Receives the full parsed value rather than the rounded label text.
            Stacked_mean.OS2_plot_on_BG_Reference(OS2_base_value)

        Catch ex As Exception
            ' Any failure, such as an axis label that will not parse, lands here after the series
            ' may already have been cleared.
            MsgBox("Something bad occurs." & vbCrLf & "Error message:" & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub Form_Edit_OS2_Base_Level_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starts from the value currently shown, which is the same label OS2_Base_change writes
        ' to.
        tb_OS2_base_level_edit.Text = Stacked_mean.lbl_gas_base.Text

        Me.Text = "Edit OS2 [" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"

        ' Form color   
        Edit_OS2_Base_Level_Form_colour()

    End Sub

    Private Sub Edit_OS2_Base_Level_Form_colour()

        ' Black is checked first, so it wins if several items are checked; AntiqueWhite comes
        ' next, and anything else falls back to white.
        If Stacked_mean.ToolStripMenu_Black.CheckState = CheckState.Checked Then
            'Black

            Me.BackColor = Color.Black

            btn_base_level_edit_apply.BackColor = Color.Black
            btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_base_level_edit_apply.ForeColor = Color.White

            btn_base_level_edit_ok.BackColor = Color.Black
            btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_base_level_edit_ok.ForeColor = Color.White

            btn_base_level_edit_cancel.BackColor = Color.Black
            btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.WhiteSmoke
            btn_base_level_edit_cancel.ForeColor = Color.White

        ElseIf Stacked_mean.ToolStripMenu_AntiqueWhite.CheckState = CheckState.Checked Then
            'AntiqueWhite

            Me.BackColor = Color.AntiqueWhite

            ' Both light themes give the buttons the same system control colours with black
            ' borders and text.
            btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_apply.ForeColor = Color.Black

            btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_ok.ForeColor = Color.Black

            btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_cancel.ForeColor = Color.Black

        Else
            'White (Default)

            Me.BackColor = Color.White

            btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_apply.ForeColor = Color.Black

            btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_ok.ForeColor = Color.Black

            btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.Black
            btn_base_level_edit_cancel.ForeColor = Color.Black
        End If

    End Sub
End Class

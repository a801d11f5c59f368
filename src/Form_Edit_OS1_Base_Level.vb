''' <summary>
''' A dialog that edits the OS1 base level held on the Stacked_mean form, whose controls hold all
''' the state it reads and writes. On load it copies the current value from lbl_oil_base into the
''' text box, titles itself with the upper-cased file name and matches the colour theme checked on
''' Stacked_mean. Apply and OK both run OS1_Base_change, which checks the input and then updates the
''' chart line, the oil base label and the two base ratios before calling OS1_plot_on_BG_Reference.
''' OK also closes the dialog; Cancel only closes it.
''' </summary>
Public Class Form_Edit_OS1_Base_Level
    Private Sub btn_base_level_edit_cancel_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_base_level_edit_apply_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_apply.Click
        OS1_Base_change()
    End Sub

    Private Sub btn_base_level_edit_ok_Click(sender As Object, e As EventArgs) Handles btn_base_level_edit_ok.Click
        OS1_Base_change()
        Me.Close()

    End Sub

    Private Sub OS1_Base_change()
        Try
            ' Input is checked before CDbl runs, so text that is not a number shows a message and
            ' nothing on Stacked_mean changes.
            If IsNumeric(tb_OS1_base_level_edit.Text) = False Then
                MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical, "Non Numeric Value Entered") : Exit Sub
            Else
                Dim var_OS1_Base As Double = CDbl(tb_OS1_base_level_edit.Text)
                With Stacked_mean
                    ' The series is cleared first so it holds exactly two points: a flat line
                    ' across the x-axis range shown by the min and max labels. For example, min 0,
                    ' max 100 and base 2.5 give (0, 2.5) and (100, 2.5).
                    .Chart1.Series("On-Structure1 Pick").Points.Clear()
                    .Chart1.Series("On-Structure1 Pick").Points.AddXY(CDbl(.lbl_xaxis_min.Text), var_OS1_Base)
                    .Chart1.Series("On-Structure1 Pick").Points.AddXY(CDbl(.lbl_xaxis_max.Text), var_OS1_Base)
                    ' The value is written with the current culture so that the CDbl calls below
                    ' read it back the same way.
                    .lbl_oil_base.Text = var_OS1_Base.ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
                    If .lbl_water_base.Text IsNot Nothing And .lbl_oil_base.Text IsNot Nothing And .lbl_gas_base.Text IsNot Nothing Then
                        ' The oil/water ratio is only recomputed when the water base is non-blank
                        ' and non-zero, which avoids dividing by zero; otherwise the old ratio
                        ' text stays. For example, oil 3 and water 1.5 give 2.
                        If (.lbl_water_base.Text <> "") AndAlso (CDbl(.lbl_water_base.Text) <> 0) Then
                            .lbl_ratio_oil_water_base.Text = (CDbl(.lbl_oil_base.Text) / CDbl(.lbl_water_base.Text)).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
                        End If
                        ' The gas/oil ratio is guarded by a non-zero oil base, so a base of 0
                        ' leaves the previous ratio unchanged.
                        If (.lbl_gas_base.Text <> "") AndAlso (CDbl(.lbl_oil_base.Text) <> 0) Then
                            .lbl_ratio_gas_oil_base.Text = (CDbl(.lbl_gas_base.Text) / CDbl(.lbl_oil_base.Text)).ToString("G8", Globalization.NumberFormatInfo.CurrentInfo)
                        End If
                    End If
                    .Chart1.Series("On-Structure1 Pick").IsVisibleInLegend = True
                    .OS1_plot_on_BG_Reference(var_OS1_Base)
                End With
            End If
        Catch ex As Exception
            ' Any failure, such as an axis label that is not numeric, is reported here; updates
            ' made before the failure are not undone.
            MsgBox("Something bad occurs." & vbCrLf & "Error message:" & vbCrLf & vbCrLf + ex.Message)
        End Try
    End Sub

    Private Sub Form_Edit_OS1_Base_Level_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tb_OS1_base_level_edit.Text = Stacked_mean.lbl_oil_base.Text
        Me.Text = "Edit OS1 [" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"

        Call Edit_OS1_Base_Level_Form_colour()
    End Sub
    Private Sub Edit_OS1_Base_Level_Form_colour()
        ' Black is tested before AntiqueWhite, so Black wins if both are checked; any other state
        ' falls back to the white scheme.
        If Stacked_mean.ToolStripMenu_Black.CheckState = CheckState.Checked Then
            Me.BackColor = Color.Black
            Me.btn_base_level_edit_apply.BackColor = Color.Black
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.WhiteSmoke
            Me.btn_base_level_edit_apply.ForeColor = Color.White
            Me.btn_base_level_edit_ok.BackColor = Color.Black
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.WhiteSmoke
            Me.btn_base_level_edit_ok.ForeColor = Color.White
            Me.btn_base_level_edit_cancel.BackColor = Color.Black
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.WhiteSmoke
            Me.btn_base_level_edit_cancel.ForeColor = Color.White
        ElseIf Stacked_mean.ToolStripMenu_AntiqueWhite.CheckState = CheckState.Checked Then
            Me.BackColor = Color.AntiqueWhite
            Me.btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_apply.ForeColor = Color.Black
            Me.btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_ok.ForeColor = Color.Black
            Me.btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_cancel.ForeColor = Color.Black
        Else
            Me.BackColor = Color.White
            Me.btn_base_level_edit_apply.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_apply.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_apply.ForeColor = Color.Black
            Me.btn_base_level_edit_ok.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_ok.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_ok.ForeColor = Color.Black
            Me.btn_base_level_edit_cancel.BackColor = System.Drawing.SystemColors.Control
            Me.btn_base_level_edit_cancel.FlatAppearance.BorderColor = Color.Black
            Me.btn_base_level_edit_cancel.ForeColor = Color.Black
        End If
    End Sub

End Class

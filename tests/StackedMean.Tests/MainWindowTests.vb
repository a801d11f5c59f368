Public Class MainWindowTests

    <Fact>
    Public Sub M1_Start_opens_the_main_window()
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.True(main_window.Visible)
                   Assert.Equal("Stacked Mean", main_window.Text)
                   Assert.Equal(CheckState.Checked, main_window.ToolStripMenu_Black.CheckState)
               End Sub)
    End Sub

    <Fact>
    Public Sub M2_Open_fills_grid_combos_labels_and_logs_bad_lines()
        Dim file_name = Ui.DataFile("wells.txt", "Depth,GR Res", "100,50,2", "110 60 3", "x,1,2", "120" & vbTab & "70" & vbTab & "4", "130,80")
        Ui.OpenData(file_name)
        Ui.Run(Sub()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal(4, main_window.DataGridView1.RowCount)
                   Assert.Equal({"Depth", "GR", "Res"}, main_window.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                   Assert.Equal("110", main_window.DataGridView1(0, 1).Value)
                   Assert.Equal("Depth", main_window.cb_xaxis.SelectedItem)
                   Assert.Equal("GR", main_window.cb_yaxis.SelectedItem)
                   Assert.Equal(1, main_window.cb_yaxis_xplot.SelectedIndex)
                   Assert.Equal(file_name, main_window.ToolStripStatusLabel_filename.Text)
                   Assert.Equal("wells", main_window.lbl_FileName_without_Extension.Text)
                   Assert.True(main_window.XplotToolStripMenuItem.Enabled)
                   Dim log = Ui.Forms.Input_loading_data_error_lines_log
                   Assert.True(log.Visible)
                   Assert.Equal("Line 4: x,1,2" & vbCrLf & "Line 6: 130,80" & vbCrLf, log.rtb_loading_error_display.Text)
               End Sub)
    End Sub
End Class

''' <summary>
''' Exercises the Input_Data_Operation window, which changes a column of the main grid by a factor
''' or an offset and can save the grid. OpenOperation opens a 250-row file through File &gt; Open,
''' closes any operation window left from an earlier test and opens it again from the menu. Column
''' reads one grid column back as text. Each test drives the window's buttons and answers message
''' boxes and save dialogs through RunAnswering.
''' </summary>
Public Class SimpleOperationTests

    ''' <summary>Opens a file of 250 rows (columns Depth and GR = 2 * row) and Simple Operation.</summary>
    Private Shared Sub OpenOperation()
        ' Row i holds Depth 1000 + i and GR 2 × i, so the last row, i = 249, is 1249 and 498.
        Dim lines As New List(Of String) From {"Depth GR"}
        For i = 0 To 249
            lines.Add((1000 + i) & " " & (2 * i))
        Next
        Ui.OpenData(Ui.DataFile("long.txt", lines.ToArray()))
        Ui.Run(Sub()
                   If Ui.Forms.Input_Data_Operation.Visible Then Ui.Forms.Input_Data_Operation.Close()
                   Ui.Forms.Stacked_mean.SimpleOperationToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    Private Shared Function Column(index As Integer) As String()
        Dim grid = Ui.Forms.Stacked_mean.DataGridView1
        ' RowCount - 1 leaves out the extra last grid row, which holds no data.
        Return Enumerable.Range(0, grid.RowCount - 1).Select(Function(i) CStr(grid(index, i).Value)).ToArray()
    End Function

    <Fact>
    Public Sub S1_Multiply_a_column_and_replot_refusing_text()
        OpenOperation()
        Dim messages As New List(Of String)
        Ui.Run(Sub()
                   Dim operation = Ui.Forms.Input_Data_Operation
                   Assert.Equal({"Depth", "GR"}, operation.cb_input_column_multiplication.Items.Cast(Of String))
                   operation.cb_input_column_multiplication.SelectedIndex = 1
                   ' Halving GR gives back the row index, 2 × 249 × 0.5 = 249, and the chart
                   ' replots from the new values.
                   operation.tb_multiplication.Text = "0.5"
                   operation.btn_run_multiplication.PerformClick()
                   Dim main_window = Ui.Forms.Stacked_mean
                   Assert.Equal(Enumerable.Range(0, 250).Select(Function(i) CStr(i)), Column(1))
                   Assert.Equal("1249", Column(0)(249))
                   Assert.Equal({"Depth", "GR"}, main_window.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
                   Assert.Equal(249.0, main_window.Chart1.Series("Input_Data").Points(249).YValues(0))
                   operation.tb_multiplication.Text = "abc"
               End Sub)
        Ui.RunAnswering(Sub() Ui.Forms.Input_Data_Operation.btn_run_multiplication.PerformClick(), Ui.Message(messages))
        Ui.Run(Sub()
                   Assert.Equal({"Non Numeric Value Entered: Please enter numeric value only."}, messages)
                   ' The refused text leaves the halved column as it was.
                   Assert.Equal("249", Column(1)(249))
               End Sub)
    End Sub

    <Fact>
    Public Sub S2_Shift_a_column()
        OpenOperation()
        Ui.Run(Sub()
                   Dim operation = Ui.Forms.Input_Data_Operation
                   operation.tc_operation.SelectedTab = operation.tp_shift
                   operation.cb_input_column_shift.SelectedIndex = 0
                   ' Shifting Depth by -1000 turns 1000 + i into i, while GR keeps 498 in the last
                   ' row.
                   operation.tb_shift.Text = "-1000"
                   operation.btn_run_shift.PerformClick()
                   Assert.Equal(Enumerable.Range(0, 250).Select(Function(i) CStr(i)), Column(0))
                   Assert.Equal("498", Column(1)(249))
                   Assert.Equal(249.0, Ui.Forms.Stacked_mean.Chart1.Series("Input_Data").Points(249).XValue)
               End Sub)
    End Sub

    <Fact>
    Public Sub S3_Save_writes_a_tab_delimited_file_that_opens_again()
        OpenOperation()
        ' A unique name in the temp folder keeps runs from reading each other's saved files.
        Dim saved = Path.Combine(Path.GetTempPath(), "stacked-mean-saved-" & Guid.NewGuid().ToString("N") & ".txt")
        Ui.RunAnswering(Sub() Ui.Forms.Input_Data_Operation.btn_after_simple_operation_run_save.PerformClick(), Ui.ChooseFile(saved))
        Dim lines = File.ReadAllLines(saved)
        ' The file has one header line plus 250 tab-separated data rows; the extra grid row is not
        ' written.
        Assert.Equal(251, lines.Length)
        Assert.Equal("Depth" & vbTab & "GR", lines(0))
        Assert.Equal("1249" & vbTab & "498", lines(250))
        Ui.OpenData(saved)
        Ui.Run(Sub()
                   ' Reopening the saved file restores 250 data rows plus the extra row.
                   Assert.Equal(251, Ui.Forms.Stacked_mean.DataGridView1.RowCount)
                   Assert.Equal("498", Column(1)(249))
                   Assert.Equal(Path.GetFileNameWithoutExtension(saved), Ui.Forms.Stacked_mean.lbl_FileName_without_Extension.Text)
               End Sub)
        File.Delete(saved)
    End Sub
End Class

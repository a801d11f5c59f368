''' <summary>
''' Scales or shifts one chosen column of the Stacked_mean grid by a typed number, rebuilds the grid
''' with the results and redraws the chart, and can save the grid as tab-separated text. On load,
''' both column pickers are filled from Stacked_mean.cb_xaxis, and the chosen picker index is later
''' compared directly with grid column indices. Each run handler first reads every data row into a
''' Double array, then calls DataGridView1_Column_Reset_local to empty the grid while keeping column
''' names, and then refills the grid from the array. All work goes through Stacked_mean's grid and
''' progress bar, which these handlers share.
''' </summary>
Public Class Input_Data_Operation
    Private Sub Input_Data_Operation_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load
        Dim xc_number_of_variable, i As Integer
        ' If cb_xaxis is empty, no items are copied, and setting SelectedIndex to 0 below throws
        ' ArgumentOutOfRangeException.
        xc_number_of_variable = Stacked_mean.cb_xaxis.Items.Count
        cb_input_column_multiplication.Items.Clear()
        cb_input_column_shift.Items.Clear()
        For i = 0 To xc_number_of_variable - 1
            cb_input_column_multiplication.Items.Add(Stacked_mean.cb_xaxis.Items.Item(i))
            cb_input_column_shift.Items.Add(Stacked_mean.cb_xaxis.Items.Item(i))
        Next i
        cb_input_column_multiplication.SelectedIndex = 0
        cb_input_column_shift.SelectedIndex = 0

        Me.Text = "Simple Operation [" + UCase(Stacked_mean.lbl_FileName_without_Extension.Text) + "]"
    End Sub

    Private Sub btn_run_multiplication_Click(sender As Object, e As EventArgs) _
        Handles btn_run_multiplication.Click
        Try
            If Not (IsNumeric(tb_multiplication.Text)) Then
                MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical, "Non Numeric Value Entered")
                Exit Sub
            End If
            Dim xc_number, xc_index, yc_index, columnlength As Integer
            Dim select_column As String
            ' The last grid row is left out as the blank new-row entry, so 5 rows give row indices
            ' 0 to 3.
            xc_number = Stacked_mean.DataGridView1.RowCount - 2
            columnlength = Stacked_mean.DataGridView1.ColumnCount - 1
            ' VB array bounds are upper bounds, so this holds xc_number+1 rows by columnlength+1
            ' columns.
            Dim multiply_array(xc_number, columnlength) As Double
            Stacked_mean.ToolStripProgressBar1.Value = 0
            For xc_index = 0 To xc_number
                For yc_index = 0 To columnlength
                    If yc_index = cb_input_column_multiplication.SelectedIndex Then
                        ' A blank or non-numeric cell makes Double.Parse throw, which jumps to the
                        ' Catch before the grid is reset, so the grid stays unchanged.
                        multiply_array(xc_index, yc_index) = (Double.Parse(tb_multiplication.Text)) * Double.Parse(Stacked_mean.DataGridView1(yc_index, xc_index).Value)
                    Else
                        multiply_array(xc_index, yc_index) = Double.Parse(Stacked_mean.DataGridView1(yc_index, xc_index).Value)
                    End If
                Next yc_index
                ' The first pass moves the bar through about half of xc_number and the second pass
                ' through the rest. With xc_number 9, the Integer conversion rounds 4.5 to 4, so
                ' the first pass ends at 4 and the second runs from 4 to 9.
                Stacked_mean.ToolStripProgressBar1.Value = xc_index / 2
            Next xc_index
            ' Column names must be captured before clearing, because the grid is rebuilt with only
            ' names and header text; other column settings are not carried over.
            DataGridView1_Column_Reset_local(columnlength)

            For xc_index = 0 To xc_number
                select_column = String.Empty
                For yc_index = 0 To columnlength
                    ' Each value gets a leading tab, which Remove(0, 1) strips, so the row splits
                    ' into exactly columnlength+1 cells. ToString uses the current culture.
                    select_column = select_column + vbTab + multiply_array(xc_index, yc_index).ToString
                Next yc_index
                select_column = select_column.Remove(0, 1)
                Stacked_mean.DataGridView1.Rows.Add(select_column.Split(vbTab))
                Stacked_mean.ToolStripProgressBar1.Value = ((xc_number + xc_index) / 2)
            Next xc_index
            ' Chartplot runs only after every row is back in the grid, so the chart reads the
            ' updated values.
            Stacked_mean.Chartplot()
            Stacked_mean.ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            ' Any failure after the reset, such as a progress value outside the bar's range,
            ' leaves the grid only partly refilled.
            MsgBox("Something Bad Happened.", MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub DataGridView1_Column_Reset_local(columnlength As Integer)
        Dim arr(columnlength) As String
        Dim x_count As Integer
        For x_count = 0 To columnlength
            ' Names are copied out first because Columns.Clear below discards them.
            arr(x_count) = Stacked_mean.DataGridView1.Columns(x_count).Name
        Next
        ' The data source is detached first because rows of a bound grid cannot be cleared
        ' directly.
        Stacked_mean.DataGridView1.DataSource = Nothing
        Stacked_mean.DataGridView1.Rows.Clear()
        Stacked_mean.DataGridView1.Columns.Clear()
        For x_count = 0 To columnlength
            Stacked_mean.DataGridView1.Columns.Add(arr(x_count), arr(x_count))
        Next
    End Sub

    Private Sub btn_run_shift_Click(sender As Object, e As EventArgs) _
        Handles btn_run_shift.Click
        Try
            If Not (IsNumeric(tb_shift.Text)) Then
                MsgBox("Please enter numeric value only.", MsgBoxStyle.Critical, "Non Numeric Value Entered")
                Exit Sub
            End If
            Dim xc_number, xc_index, yc_index, columnlength As Integer
            Dim select_column As String
            xc_number = Stacked_mean.DataGridView1.RowCount - 2
            columnlength = Stacked_mean.DataGridView1.ColumnCount - 1
            Dim shift_array(xc_number, columnlength) As Double
            Stacked_mean.ToolStripProgressBar1.Value = 0
            For xc_index = 0 To xc_number
                For yc_index = 0 To columnlength
                    If yc_index = cb_input_column_shift.SelectedIndex Then
                        ' Only the selected column gets the offset added; for example, a shift of
                        ' 2.5 turns 10 into 12.5.
                        shift_array(xc_index, yc_index) = (Double.Parse(tb_shift.Text)) + Double.Parse(Stacked_mean.DataGridView1(yc_index, xc_index).Value)
                    Else
                        shift_array(xc_index, yc_index) = Double.Parse(Stacked_mean.DataGridView1(yc_index, xc_index).Value)
                    End If
                Next yc_index
                Stacked_mean.ToolStripProgressBar1.Value = xc_index / 2
            Next xc_index
            DataGridView1_Column_Reset_local(columnlength)

            For xc_index = 0 To xc_number
                select_column = String.Empty
                For yc_index = 0 To columnlength
                    select_column = select_column + vbTab + shift_array(xc_index, yc_index).ToString
                Next yc_index
                select_column = select_column.Remove(0, 1)
                Stacked_mean.DataGridView1.Rows.Add(select_column.Split(vbTab))
                Stacked_mean.ToolStripProgressBar1.Value = ((xc_number + xc_index) / 2)
            Next xc_index
            Stacked_mean.Chartplot()
            Stacked_mean.ToolStripProgressBar1.Value = 0
        Catch ex As Exception
            MsgBox("Something Bad Happened.", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub btn_after_simple_operation_run_save_Click(sender As Object, e As EventArgs) Handles btn_after_simple_operation_run_save.Click
        ' The grid is saved as it currently stands, whether or not an operation has been run.
        save_after_simple_operation_run()
    End Sub
    Private Sub save_after_simple_operation_run()
        Dim sf1 As New SaveFileDialog()
        Dim yc_index, xc_index, xc_number As Integer
        Dim select_column As String

        sf1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        sf1.FilterIndex = 1
        sf1.RestoreDirectory = True
        Stacked_mean.ToolStripProgressBar1.Minimum = 0
        ' Row indices written below go up to Rows.Count-2, so progress values stay within this
        ' maximum.
        Stacked_mean.ToolStripProgressBar1.Maximum = Stacked_mean.DataGridView1.Rows.Count
        If sf1.ShowDialog() = DialogResult.OK Then
            ' OpenFile opens the chosen file for writing, replacing any existing content.
            Dim sw1 As New System.IO.StreamWriter(sf1.OpenFile())
            If Not (sw1 Is Nothing) Then
                'Write the headings
                select_column = String.Empty
                For yc_index = 0 To Stacked_mean.DataGridView1.Columns.Count - 1
                    ' The header line uses column Name values, which the reset sets to the same
                    ' strings as the header text.
                    select_column = select_column + vbTab + Stacked_mean.DataGridView1.Columns.Item(yc_index).Name
                Next
                select_column = select_column.Remove(0, 1)
                sw1.WriteLine(select_column)
                ' The same last row is left out here as in the run handlers.
                xc_number = Stacked_mean.DataGridView1.Rows.Count - 2
                For xc_index = 0 To xc_number
                    select_column = String.Empty
                    For yc_index = 0 To Stacked_mean.DataGridView1.Columns.Count - 1
                        ' Concatenating with & turns a Nothing cell value into an empty field, so
                        ' the row keeps its column count.
                        select_column = select_column & vbTab & Stacked_mean.DataGridView1.Item(yc_index, xc_index).Value
                    Next yc_index
                    select_column = select_column.Remove(0, 1)
                    sw1.WriteLine(select_column)
                    Stacked_mean.ToolStripProgressBar1.Value = xc_index

                Next xc_index
                sw1.Flush()

                ' Close is reached only if every row is written; an exception before it leaves the
                ' writer open.
                sw1.Close()
            End If
            Stacked_mean.ToolStripProgressBar1.Value = 0
        End If
    End Sub

End Class

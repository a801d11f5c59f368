' Shows a background reference chart built from values on the Stacked_mean form, and lets the user
' overlay a minimum/maximum band read from a text file. On load it draws the water base level as a
' horizontal line across the x-axis range. It also asks Stacked_mean to plot the oil and gas
' levels, each only when its label holds text. A right click opens a context menu that loads or
' clears the band, sets the x-axis title or closes the form. A double click opens an axis settings
' form.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms

Public Class BG_Reference_form

    Private Sub BG_Reference_form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' An empty label means no water level has been picked, so the line is skipped. Otherwise
        ' this label and the x-axis min and max labels must all parse as Double, or Load throws.
        If Stacked_mean.lbl_water_base.Text <> "" Then

            Chart1_BG_Reference.Series("Picked_BG").Points.Clear()

            ' Two points at the axis limits with the same y value give a horizontal line that
            ' spans the whole x range.
            Chart1_BG_Reference.Series("Picked_BG").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_min.Text), Double.Parse(Stacked_mean.lbl_water_base.Text))
            Chart1_BG_Reference.Series("Picked_BG").Points.AddXY(Double.Parse(Stacked_mean.lbl_xaxis_max.Text), Double.Parse(Stacked_mean.lbl_water_base.Text))

            ' The line and its marker borders take their colour from the colour button's
            ' background on Stacked_mean.
            Chart1_BG_Reference.Series("Picked_BG").Color = Stacked_mean.btn_BG_pick_curve_colour.BackColor
            Chart1_BG_Reference.Series("Picked_BG").MarkerBorderColor = Stacked_mean.btn_BG_pick_curve_colour.BackColor
        End If

        If Stacked_mean.lbl_oil_base.Text <> "" Then
            Stacked_mean.OS1_plot_on_BG_Reference(Double.Parse(Stacked_mean.lbl_oil_base.Text))
        End If

        If Stacked_mean.lbl_gas_base.Text <> "" Then
            Stacked_mean.OS2_plot_on_BG_Reference(Double.Parse(Stacked_mean.lbl_gas_base.Text))
        End If

        Me.Text = "BG Reference Plot [" & UCase(Stacked_mean.lbl_FileName_without_Extension.Text) & "]"
    End Sub

    Private Sub Chart1_BG_Reference_DoubleClick(sender As Object, e As EventArgs) Handles Chart1_BG_Reference.DoubleClick
        Axes_Setting_BG_Reference_Chart.Show()
    End Sub

    Private Sub Chart1_BG_Reference_MouseUp(sender As Object, e As MouseEventArgs) Handles Chart1_BG_Reference.MouseUp
        If e.Button = MouseButtons.Right Then
            ContextMenuStrip_BG_Reference.Show(Me, New Point(e.X, e.Y))
        End If
    End Sub


    Private Sub TSMI_close_chart_Click(sender As Object, e As EventArgs) Handles TSMI_close_chart.Click
        Me.Close()
    End Sub

    Private Sub TSMI_load_BG_file_Click(sender As Object, e As EventArgs) Handles TSMI_load_BG_file.Click
        Dim file_path As String
        Dim openfile_dialog As New OpenFileDialog()
        With openfile_dialog
            .FileName = ""
            .Title = "Please Select a Text File"
            .Filter = "Text File with One Line Header|*.txt|Text File with No Header|*.txt"
            .FilterIndex = 1
        End With

        If openfile_dialog.ShowDialog() = DialogResult.OK Then
            Try
                'Open and read the selected file. 
                file_path = openfile_dialog.FileName()
                Dim file_lines As String() = IO.File.ReadAllLines(file_path)

                ' Gives the last array row index, not a count. For example, an 11-line file with a
                ' header gives 11 - 1 - 1 = 9, so rows 0 to 9 hold 10 data points.
                Dim fileNumberOfLines As Integer = file_lines.Length - 1
                ' FilterIndex tells which filter the user chose: 1 means the first line is a
                ' header, 2 means every line is data.
                If openfile_dialog.FilterIndex = 1 Then
                    fileNumberOfLines -= 1
                End If

                ' Declared without a type, so the elements are Objects that hold Doubles.
                Dim myArray(fileNumberOfLines, 2)

                Dim separator As Char = vbTab

                ' Fields may be split by commas, spaces or tabs. Because empty entries are
                ' dropped, a run of separators counts as one.
                Dim myCharacters As String() = New String() {",", " ", separator}

                Dim ip As Integer = 0 'ip is myArray initial position
                Dim lines_read = 0

                Dim x_values As String
                Dim y1_values As String
                Dim y2_values As String

                ' Every line, the header included, is split and must have at least three fields.
                ' Otherwise the indexing throws and the Catch below reports it.
                For Each strRow As String In file_lines
                    x_values = strRow.Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)(0)
                    y1_values = strRow.Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)(1)
                    y2_values = strRow.Split(myCharacters, StringSplitOptions.RemoveEmptyEntries)(2)
                    ' lines_read is 0 only on the first line, so in header mode just that line is
                    ' left out of the array.
                    If openfile_dialog.FilterIndex = 1 And lines_read > 0 Then
                        myArray(ip, 0) = Double.Parse(x_values)
                        myArray(ip, 1) = Double.Parse(y1_values)
                        myArray(ip, 2) = Double.Parse(y2_values)
                        ip += 1
                    End If

                    If openfile_dialog.FilterIndex > 1 Then
                        myArray(ip, 0) = Double.Parse(x_values)
                        myArray(ip, 1) = Double.Parse(y1_values)
                        myArray(ip, 2) = Double.Parse(y2_values)
                        ip += 1
                    End If

                    lines_read += 1
                Next

                ' The old band is cleared only after the whole file has parsed, so a failed load
                ' leaves the previous band on the chart.
                Chart1_BG_Reference.Series("BG_Minimum_Level").Points.Clear()
                Chart1_BG_Reference.Series("BG_Maximum_Level").Points.Clear()

                For ip = 0 To fileNumberOfLines

                    Chart1_BG_Reference.Series("BG_Minimum_Level").Points.AddXY(myArray(ip, 0), myArray(ip, 1))
                    Chart1_BG_Reference.Series("BG_Maximum_Level").Points.AddXY(myArray(ip, 0), myArray(ip, 2))
                Next
                TSMI_clear_BG_file.Enabled = True

            Catch myException As Exception

                ' Any failure in reading, splitting or parsing the file ends up here as a message
                ' box.
                MsgBox("Error message:" _
                     & vbCrLf & "         The file specified could not be opened." & _
                      vbCrLf & vbCrLf & myException.Message, MsgBoxStyle.OkOnly, "File Could Not Be Opened!")
            End Try
        End If

    End Sub


    Private Sub TWTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TWTToolStripMenuItem.Click

        ' The three axis-title items act as a radio group: each click checks one item and unchecks
        ' the other two.
        TWTToolStripMenuItem.CheckState = CheckState.Checked
        DepthToolStripMenuItem.CheckState = CheckState.Unchecked
        TWTDepthToolStripMenuItem.CheckState = CheckState.Unchecked

        Chart1_BG_Reference.ChartAreas.Item(0).AxisX.Title = "TWT"
    End Sub

    Private Sub DepthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepthToolStripMenuItem.Click

        TWTToolStripMenuItem.CheckState = CheckState.Unchecked
        DepthToolStripMenuItem.CheckState = CheckState.Checked
        TWTDepthToolStripMenuItem.CheckState = CheckState.Unchecked

        Chart1_BG_Reference.ChartAreas.Item(0).AxisX.Title = "Depth"
    End Sub

    Private Sub TWTDepthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TWTDepthToolStripMenuItem.Click

        TWTToolStripMenuItem.CheckState = CheckState.Unchecked
        DepthToolStripMenuItem.CheckState = CheckState.Unchecked
        TWTDepthToolStripMenuItem.CheckState = CheckState.Checked

        Chart1_BG_Reference.ChartAreas.Item(0).AxisX.Title = "TWT/Depth"
    End Sub

    Private Sub TSMI_clear_BG_file_Click(sender As Object, e As EventArgs) Handles TSMI_clear_BG_file.Click
        Chart1_BG_Reference.Series("BG_Minimum_Level").Points.Clear()
        Chart1_BG_Reference.Series("BG_Maximum_Level").Points.Clear()

        ' Clearing stays disabled until another file loads successfully.
        TSMI_clear_BG_file.Enabled = False
    End Sub


End Class

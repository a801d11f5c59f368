' Menu handlers that restyle Chart2 through the standard colour and font dialogs. Each handler
' opens a dialog and changes the chart only when the user confirms with OK, so cancelling leaves
' the chart as it was. Colour choices apply to the first chart area's axes or to the first chart
' title. The form field xplot_font is shared state: it supplies the starting font for every font
' dialog, but only the chart title handler updates it.
Imports System.IO.File
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    'user defined axis Y colour.
    Private Sub Colour_AxisYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_AxisYToolStripMenuItem.Click
        ' FullOpen shows the custom colour section already expanded, so any RGB colour can be
        ' picked, not just the basic palette.
        Dim colordial As New ColorDialog()
        colordial.FullOpen = True
        If colordial.ShowDialog() = DialogResult.OK Then
            ' The axis line, major tick marks, tick labels and axis title all get the same colour,
            ' so the whole axis changes colour together.
            Chart2.ChartAreas(0).AxisY.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.MajorTickMark.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.TitleForeColor = colordial.Color
        End If
    End Sub
    'user defined axis X colour.
    Private Sub Colour_AxisXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_AxisXToolStripMenuItem.Click
        Dim colordial As New ColorDialog()
        colordial.FullOpen = True
        If colordial.ShowDialog() = DialogResult.OK Then
            Chart2.ChartAreas(0).AxisX.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.MajorTickMark.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.TitleForeColor = colordial.Color
        End If
    End Sub
    'user defined axes X and Y colour.
    Private Sub Colour_AxesXYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_AxesXYToolStripMenuItem.Click
        Dim colordial As New ColorDialog()
        colordial.FullOpen = True
        If colordial.ShowDialog() = DialogResult.OK Then
            ' Both axes receive the one chosen colour on the same four elements that the
            ' single-axis handlers set.
            Chart2.ChartAreas(0).AxisX.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.MajorTickMark.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.LabelStyle.ForeColor = colordial.Color
            Chart2.ChartAreas(0).AxisX.TitleForeColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.MajorTickMark.LineColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.LabelStyle.ForeColor = colordial.Color
            Chart2.ChartAreas(0).AxisY.TitleForeColor = colordial.Color
        End If
    End Sub
    'user defined axes title font.
    Private Sub AxesTitleFont_Click(sender As Object, e As EventArgs) Handles AxesTitleFont.Click
        Dim fontdial As New FontDialog
        ' The dialog starts from xplot_font rather than the axis's current font. That field
        ' changes only when the chart title font is set, so this dialog opens on the last title
        ' font.
        fontdial.Font = xplot_font
        If fontdial.ShowDialog() = DialogResult.OK Then
            ' The same Font object is assigned to both axis titles, so X and Y titles always match
            ' after this handler runs.
            Chart2.ChartAreas(0).AxisX.TitleFont = fontdial.Font
            Chart2.ChartAreas(0).AxisY.TitleFont = fontdial.Font
        End If
    End Sub
    'user defined axes ticklabel font.
    Private Sub AxesTickLabelFont_Click(sender As Object, e As EventArgs) Handles AxesTickLabelFont.Click
        Dim fontdial As New FontDialog
        fontdial.Font = xplot_font
        If fontdial.ShowDialog() = DialogResult.OK Then
            ' This changes the tick label text, not the axis titles, which keep their own font.
            Chart2.ChartAreas(0).AxisX.LabelStyle.Font = fontdial.Font
            Chart2.ChartAreas(0).AxisY.LabelStyle.Font = fontdial.Font
        End If
    End Sub
    'user defined chart title font.
    Private Sub ChartTitleFont_Click(sender As Object, e As EventArgs) Handles ChartTitleFont.Click
        Dim fontdial As New FontDialog
        fontdial.Font = xplot_font
        If fontdial.ShowDialog() = DialogResult.OK Then
            Chart2.Titles(0).Font = fontdial.Font
            ' Saving the choice makes it the starting font for every later font dialog on this
            ' form.
            xplot_font = fontdial.Font
        End If
    End Sub
    'user defined chart title colour.
    Private Sub Colour_ChartTitleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Colour_ChartTitleToolStripMenuItem.Click
        Dim colordial As New ColorDialog()
        colordial.FullOpen = True
        If colordial.ShowDialog() = DialogResult.OK Then
            ' Only the first title is recoloured, so Titles(0) needs at least one title in the
            ' chart's collection.
            Chart2.Titles(0).ForeColor = colordial.Color
        End If
    End Sub
End Class

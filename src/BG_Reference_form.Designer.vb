<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BG_Reference_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BG_Reference_form))
        Me.Chart1_BG_Reference = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ContextMenuStrip_BG_Reference = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_load_BG_file = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_clear_BG_file = New System.Windows.Forms.ToolStripMenuItem()
        Me.XaxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TWTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TWTDepthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_close_chart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Chart1_BG_Reference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip_BG_Reference.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1_BG_Reference
        '
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.Title = "TWT/Depth"
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightGray
        ChartArea1.AxisY.Title = "Reference BG"
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.Name = "ChartArea1"
        Me.Chart1_BG_Reference.ChartAreas.Add(ChartArea1)
        Me.Chart1_BG_Reference.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1_BG_Reference.Location = New System.Drawing.Point(0, 0)
        Me.Chart1_BG_Reference.Name = "Chart1_BG_Reference"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Black
        Series1.MarkerBorderColor = System.Drawing.Color.Black
        Series1.MarkerBorderWidth = 2
        Series1.MarkerColor = System.Drawing.Color.Red
        Series1.MarkerSize = 8
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series1.Name = "BG_Minimum_Level"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Black
        Series2.MarkerBorderColor = System.Drawing.Color.Black
        Series2.MarkerBorderWidth = 2
        Series2.MarkerColor = System.Drawing.Color.Red
        Series2.MarkerSize = 8
        Series2.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series2.Name = "BG_Maximum_Level"
        Series3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.RoyalBlue
        Series3.IsVisibleInLegend = False
        Series3.MarkerBorderColor = System.Drawing.Color.RoyalBlue
        Series3.MarkerBorderWidth = 2
        Series3.MarkerColor = System.Drawing.Color.Red
        Series3.MarkerSize = 8
        Series3.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series3.Name = "Picked_BG"
        Series4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.Red
        Series4.MarkerBorderColor = System.Drawing.Color.Red
        Series4.MarkerBorderWidth = 2
        Series4.MarkerColor = System.Drawing.Color.RoyalBlue
        Series4.MarkerSize = 8
        Series4.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series4.Name = "Picked_OS1"
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series5.MarkerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series5.MarkerBorderWidth = 2
        Series5.MarkerColor = System.Drawing.Color.Red
        Series5.MarkerSize = 8
        Series5.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series5.Name = "Picked_OS2"
        Me.Chart1_BG_Reference.Series.Add(Series1)
        Me.Chart1_BG_Reference.Series.Add(Series2)
        Me.Chart1_BG_Reference.Series.Add(Series3)
        Me.Chart1_BG_Reference.Series.Add(Series4)
        Me.Chart1_BG_Reference.Series.Add(Series5)
        Me.Chart1_BG_Reference.Size = New System.Drawing.Size(431, 373)
        Me.Chart1_BG_Reference.TabIndex = 0
        Me.Chart1_BG_Reference.Text = "Chart1"
        '
        'ContextMenuStrip_BG_Reference
        '
        Me.ContextMenuStrip_BG_Reference.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_load_BG_file, Me.TSMI_clear_BG_file, Me.XaxisToolStripMenuItem, Me.TSMI_close_chart})
        Me.ContextMenuStrip_BG_Reference.Name = "ContextMenuStrip_BG_Reference"
        Me.ContextMenuStrip_BG_Reference.Size = New System.Drawing.Size(196, 92)
        '
        'TSMI_load_BG_file
        '
        Me.TSMI_load_BG_file.Name = "TSMI_load_BG_file"
        Me.TSMI_load_BG_file.Size = New System.Drawing.Size(195, 22)
        Me.TSMI_load_BG_file.Text = "Read Reference BG File"
        Me.TSMI_load_BG_file.ToolTipText = "File Format:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Column 1: TWT/Depth for X axis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Column 2: Min/Max Reference BG for Y axis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Column 3: Min/Max Reference BG for Y axis"
        '
        'TSMI_clear_BG_file
        '
        Me.TSMI_clear_BG_file.Enabled = False
        Me.TSMI_clear_BG_file.Name = "TSMI_clear_BG_file"
        Me.TSMI_clear_BG_file.Size = New System.Drawing.Size(195, 22)
        Me.TSMI_clear_BG_file.Text = "Clear Reference BG File"
        '
        'XaxisToolStripMenuItem
        '
        Me.XaxisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TWTToolStripMenuItem, Me.DepthToolStripMenuItem, Me.TWTDepthToolStripMenuItem})
        Me.XaxisToolStripMenuItem.Name = "XaxisToolStripMenuItem"
        Me.XaxisToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.XaxisToolStripMenuItem.Text = "X-Axis Label"
        '
        'TWTToolStripMenuItem
        '
        Me.TWTToolStripMenuItem.Name = "TWTToolStripMenuItem"
        Me.TWTToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.TWTToolStripMenuItem.Text = "TWT"
        '
        'DepthToolStripMenuItem
        '
        Me.DepthToolStripMenuItem.Name = "DepthToolStripMenuItem"
        Me.DepthToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DepthToolStripMenuItem.Text = "Depth"
        '
        'TWTDepthToolStripMenuItem
        '
        Me.TWTDepthToolStripMenuItem.Checked = True
        Me.TWTDepthToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TWTDepthToolStripMenuItem.Name = "TWTDepthToolStripMenuItem"
        Me.TWTDepthToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.TWTDepthToolStripMenuItem.Text = "TWT/Depth"
        '
        'TSMI_close_chart
        '
        Me.TSMI_close_chart.Name = "TSMI_close_chart"
        Me.TSMI_close_chart.Size = New System.Drawing.Size(195, 22)
        Me.TSMI_close_chart.Text = "Close Chart"
        '
        'BG_Reference_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 373)
        Me.Controls.Add(Me.Chart1_BG_Reference)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BG_Reference_form"
        Me.Text = "BG Reference Plot"
        CType(Me.Chart1_BG_Reference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip_BG_Reference.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Chart1_BG_Reference As DataVisualization.Charting.Chart
    Friend WithEvents ContextMenuStrip_BG_Reference As ContextMenuStrip
    Friend WithEvents TSMI_load_BG_file As ToolStripMenuItem
    Friend WithEvents TSMI_close_chart As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents XaxisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TWTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DepthToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TWTDepthToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TSMI_clear_BG_file As ToolStripMenuItem
End Class

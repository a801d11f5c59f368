<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stacked_mean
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RatioCurveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_load_ratio_curve1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_load_ratio_curve2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_load_ratio_curve3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_load_ratio_curve4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_load_ratio_curve5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditBGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditOS1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditOS2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XplotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleOperationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiChartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BGReferencePlotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_Black = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_AntiqueWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_White = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel_axes = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label_xaxis = New System.Windows.Forms.Label()
        Me.cb_xaxis = New System.Windows.Forms.ComboBox()
        Me.Label_yaxis = New System.Windows.Forms.Label()
        Me.cb_yaxis = New System.Windows.Forms.ComboBox()
        Me.Label_rotation_angle = New System.Windows.Forms.Label()
        Me.tb_rotation_angle = New System.Windows.Forms.TextBox()
        Me.btn_rotation_angle_apply = New System.Windows.Forms.Button()
        Me.btn_chart1_draw_polygon = New System.Windows.Forms.Button()
        Me.btn_chart1_clear_polygon = New System.Windows.Forms.Button()
        Me.bt_highlighted_data_sizeplus = New System.Windows.Forms.Button()
        Me.bt_highlighted_data_sizeminus = New System.Windows.Forms.Button()
        Me.pb_highlighted_data_colour = New System.Windows.Forms.PictureBox()
        Me.btn_BG_pick_curve_colour = New System.Windows.Forms.Button()
        Me.Label_xaxis_xplot = New System.Windows.Forms.Label()
        Me.cb_xaxis_xplot = New System.Windows.Forms.ComboBox()
        Me.Label_yaxis_xplot = New System.Windows.Forms.Label()
        Me.cb_yaxis_xplot = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel_levels = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbl_FileName_without_Extension = New System.Windows.Forms.Label()
        Me.Label_xaxis_min = New System.Windows.Forms.Label()
        Me.lbl_xaxis_min = New System.Windows.Forms.Label()
        Me.Label_xaxis_max = New System.Windows.Forms.Label()
        Me.lbl_xaxis_max = New System.Windows.Forms.Label()
        Me.Label_water_base = New System.Windows.Forms.Label()
        Me.lbl_water_base = New System.Windows.Forms.Label()
        Me.Label_oil_base = New System.Windows.Forms.Label()
        Me.lbl_oil_base = New System.Windows.Forms.Label()
        Me.Label_gas_base = New System.Windows.Forms.Label()
        Me.lbl_gas_base = New System.Windows.Forms.Label()
        Me.Label_ratio_oil_water_base = New System.Windows.Forms.Label()
        Me.lbl_ratio_oil_water_base = New System.Windows.Forms.Label()
        Me.Label_ratio_gas_oil_base = New System.Windows.Forms.Label()
        Me.lbl_ratio_gas_oil_base = New System.Windows.Forms.Label()
        Me.Label_ratio_gas_water_base = New System.Windows.Forms.Label()
        Me.lbl_ratio_gas_water_base = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel_filename = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chart1_ToolStripStatus_area = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.SplitContainer_main = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer_data = New System.Windows.Forms.SplitContainer()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DGV_Add_Prospect_Polygon = New System.Windows.Forms.DataGridView()
        Me.X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_add_prospect_polygon = New System.Windows.Forms.Button()
        Me.SplitContainer_charts = New System.Windows.Forms.SplitContainer()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2_ratio_curve = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.FlowLayoutPanel_ratio_curves = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbl_ratio_curve1_filename = New System.Windows.Forms.Label()
        Me.btn_delete_reference_ratio_curve = New System.Windows.Forms.Button()
        Me.lbl_ratio_curve2_filename = New System.Windows.Forms.Label()
        Me.btn_delete_reference_ratio_curve2 = New System.Windows.Forms.Button()
        Me.lbl_ratio_curve3_filename = New System.Windows.Forms.Label()
        Me.btn_delete_reference_ratio_curve3 = New System.Windows.Forms.Button()
        Me.lbl_ratio_curve4_filename = New System.Windows.Forms.Label()
        Me.btn_delete_reference_ratio_curve4 = New System.Windows.Forms.Button()
        Me.lbl_ratio_curve5_filename = New System.Windows.Forms.Label()
        Me.btn_delete_reference_ratio_curve5 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.FlowLayoutPanel_axes.SuspendLayout()
        CType(Me.pb_highlighted_data_colour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel_levels.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_main.Panel1.SuspendLayout()
        Me.SplitContainer_main.Panel2.SuspendLayout()
        Me.SplitContainer_main.SuspendLayout()
        CType(Me.SplitContainer_data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_data.Panel1.SuspendLayout()
        Me.SplitContainer_data.Panel2.SuspendLayout()
        Me.SplitContainer_data.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Add_Prospect_Polygon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer_charts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_charts.Panel1.SuspendLayout()
        Me.SplitContainer_charts.Panel2.SuspendLayout()
        Me.SplitContainer_charts.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2_ratio_curve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel_ratio_curves.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.RatioCurveToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ThemeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'RatioCurveToolStripMenuItem
        '
        Me.RatioCurveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_load_ratio_curve1, Me.TSMI_load_ratio_curve2, Me.TSMI_load_ratio_curve3, Me.TSMI_load_ratio_curve4, Me.TSMI_load_ratio_curve5})
        Me.RatioCurveToolStripMenuItem.Name = "RatioCurveToolStripMenuItem"
        Me.RatioCurveToolStripMenuItem.Text = "Reference Ratio Curve"
        '
        'TSMI_load_ratio_curve1
        '
        Me.TSMI_load_ratio_curve1.Name = "TSMI_load_ratio_curve1"
        Me.TSMI_load_ratio_curve1.Text = "Load Curve 1"
        '
        'TSMI_load_ratio_curve2
        '
        Me.TSMI_load_ratio_curve2.Name = "TSMI_load_ratio_curve2"
        Me.TSMI_load_ratio_curve2.Text = "Load Curve 2"
        '
        'TSMI_load_ratio_curve3
        '
        Me.TSMI_load_ratio_curve3.Name = "TSMI_load_ratio_curve3"
        Me.TSMI_load_ratio_curve3.Text = "Load Curve 3"
        '
        'TSMI_load_ratio_curve4
        '
        Me.TSMI_load_ratio_curve4.Name = "TSMI_load_ratio_curve4"
        Me.TSMI_load_ratio_curve4.Text = "Load Curve 4"
        '
        'TSMI_load_ratio_curve5
        '
        Me.TSMI_load_ratio_curve5.Name = "TSMI_load_ratio_curve5"
        Me.TSMI_load_ratio_curve5.Text = "Load Curve 5"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditBGToolStripMenuItem, Me.EditOS1ToolStripMenuItem, Me.EditOS2ToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Levels"
        '
        'EditBGToolStripMenuItem
        '
        Me.EditBGToolStripMenuItem.Enabled = False
        Me.EditBGToolStripMenuItem.Name = "EditBGToolStripMenuItem"
        Me.EditBGToolStripMenuItem.Text = "Edit BG"
        '
        'EditOS1ToolStripMenuItem
        '
        Me.EditOS1ToolStripMenuItem.Enabled = False
        Me.EditOS1ToolStripMenuItem.Name = "EditOS1ToolStripMenuItem"
        Me.EditOS1ToolStripMenuItem.Text = "Edit OS1"
        '
        'EditOS2ToolStripMenuItem
        '
        Me.EditOS2ToolStripMenuItem.Enabled = False
        Me.EditOS2ToolStripMenuItem.Name = "EditOS2ToolStripMenuItem"
        Me.EditOS2ToolStripMenuItem.Text = "Edit OS2"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XplotToolStripMenuItem, Me.SimpleOperationToolStripMenuItem, Me.MultiChartToolStripMenuItem, Me.BGReferencePlotToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'XplotToolStripMenuItem
        '
        Me.XplotToolStripMenuItem.Enabled = False
        Me.XplotToolStripMenuItem.Name = "XplotToolStripMenuItem"
        Me.XplotToolStripMenuItem.Text = "Xplot"
        '
        'SimpleOperationToolStripMenuItem
        '
        Me.SimpleOperationToolStripMenuItem.Enabled = False
        Me.SimpleOperationToolStripMenuItem.Name = "SimpleOperationToolStripMenuItem"
        Me.SimpleOperationToolStripMenuItem.Text = "Simple Operation"
        '
        'MultiChartToolStripMenuItem
        '
        Me.MultiChartToolStripMenuItem.Enabled = False
        Me.MultiChartToolStripMenuItem.Name = "MultiChartToolStripMenuItem"
        Me.MultiChartToolStripMenuItem.Text = "MultiChart (3X1)"
        '
        'BGReferencePlotToolStripMenuItem
        '
        Me.BGReferencePlotToolStripMenuItem.Enabled = False
        Me.BGReferencePlotToolStripMenuItem.Name = "BGReferencePlotToolStripMenuItem"
        Me.BGReferencePlotToolStripMenuItem.Text = "BG Reference Plot"
        '
        'ThemeToolStripMenuItem
        '
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenu_Black, Me.ToolStripMenu_AntiqueWhite, Me.ToolStripMenu_White})
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.Text = "Theme"
        '
        'ToolStripMenu_Black
        '
        Me.ToolStripMenu_Black.Checked = True
        Me.ToolStripMenu_Black.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenu_Black.Name = "ToolStripMenu_Black"
        Me.ToolStripMenu_Black.Text = "Black"
        '
        'ToolStripMenu_AntiqueWhite
        '
        Me.ToolStripMenu_AntiqueWhite.Name = "ToolStripMenu_AntiqueWhite"
        Me.ToolStripMenu_AntiqueWhite.Text = "AntiqueWhite"
        '
        'ToolStripMenu_White
        '
        Me.ToolStripMenu_White.Name = "ToolStripMenu_White"
        Me.ToolStripMenu_White.Text = "White"
        '
        'FlowLayoutPanel_axes
        '
        Me.FlowLayoutPanel_axes.Controls.Add(Me.Label_xaxis)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.cb_xaxis)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.Label_yaxis)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.cb_yaxis)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.Label_rotation_angle)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.tb_rotation_angle)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.btn_rotation_angle_apply)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.btn_chart1_draw_polygon)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.btn_chart1_clear_polygon)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.bt_highlighted_data_sizeplus)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.bt_highlighted_data_sizeminus)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.pb_highlighted_data_colour)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.btn_BG_pick_curve_colour)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.Label_xaxis_xplot)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.cb_xaxis_xplot)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.Label_yaxis_xplot)
        Me.FlowLayoutPanel_axes.Controls.Add(Me.cb_yaxis_xplot)
        Me.FlowLayoutPanel_axes.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel_axes.Location = New System.Drawing.Point(0, 24)
        Me.FlowLayoutPanel_axes.Name = "FlowLayoutPanel_axes"
        Me.FlowLayoutPanel_axes.Size = New System.Drawing.Size(1264, 34)
        Me.FlowLayoutPanel_axes.TabIndex = 1
        '
        'Label_xaxis
        '
        Me.Label_xaxis.AutoSize = True
        Me.Label_xaxis.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label_xaxis.Name = "Label_xaxis"
        Me.Label_xaxis.Text = "X Axis"
        '
        'cb_xaxis
        '
        Me.cb_xaxis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_xaxis.Name = "cb_xaxis"
        Me.cb_xaxis.Size = New System.Drawing.Size(110, 21)
        '
        'Label_yaxis
        '
        Me.Label_yaxis.AutoSize = True
        Me.Label_yaxis.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label_yaxis.Name = "Label_yaxis"
        Me.Label_yaxis.Text = "Y Axis"
        '
        'cb_yaxis
        '
        Me.cb_yaxis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_yaxis.Name = "cb_yaxis"
        Me.cb_yaxis.Size = New System.Drawing.Size(110, 21)
        '
        'Label_rotation_angle
        '
        Me.Label_rotation_angle.AutoSize = True
        Me.Label_rotation_angle.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label_rotation_angle.Name = "Label_rotation_angle"
        Me.Label_rotation_angle.Text = "Rotation Angle"
        '
        'tb_rotation_angle
        '
        Me.tb_rotation_angle.Name = "tb_rotation_angle"
        Me.tb_rotation_angle.Size = New System.Drawing.Size(50, 20)
        Me.tb_rotation_angle.Text = "0"
        Me.tb_rotation_angle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_rotation_angle_apply
        '
        Me.btn_rotation_angle_apply.Name = "btn_rotation_angle_apply"
        Me.btn_rotation_angle_apply.Size = New System.Drawing.Size(50, 23)
        Me.btn_rotation_angle_apply.Text = "Apply"
        Me.btn_rotation_angle_apply.UseVisualStyleBackColor = True
        '
        'btn_chart1_draw_polygon
        '
        Me.btn_chart1_draw_polygon.Name = "btn_chart1_draw_polygon"
        Me.btn_chart1_draw_polygon.Size = New System.Drawing.Size(90, 23)
        Me.btn_chart1_draw_polygon.Text = "Draw Polygon"
        Me.btn_chart1_draw_polygon.UseVisualStyleBackColor = True
        '
        'btn_chart1_clear_polygon
        '
        Me.btn_chart1_clear_polygon.Name = "btn_chart1_clear_polygon"
        Me.btn_chart1_clear_polygon.Size = New System.Drawing.Size(90, 23)
        Me.btn_chart1_clear_polygon.Text = "Clear Polygon"
        Me.btn_chart1_clear_polygon.UseVisualStyleBackColor = True
        '
        'bt_highlighted_data_sizeplus
        '
        Me.bt_highlighted_data_sizeplus.Enabled = False
        Me.bt_highlighted_data_sizeplus.Name = "bt_highlighted_data_sizeplus"
        Me.bt_highlighted_data_sizeplus.Size = New System.Drawing.Size(25, 23)
        Me.bt_highlighted_data_sizeplus.Text = "+"
        Me.bt_highlighted_data_sizeplus.UseVisualStyleBackColor = True
        Me.bt_highlighted_data_sizeplus.Visible = False
        '
        'bt_highlighted_data_sizeminus
        '
        Me.bt_highlighted_data_sizeminus.Enabled = False
        Me.bt_highlighted_data_sizeminus.Name = "bt_highlighted_data_sizeminus"
        Me.bt_highlighted_data_sizeminus.Size = New System.Drawing.Size(25, 23)
        Me.bt_highlighted_data_sizeminus.Text = "-"
        Me.bt_highlighted_data_sizeminus.UseVisualStyleBackColor = True
        Me.bt_highlighted_data_sizeminus.Visible = False
        '
        'pb_highlighted_data_colour
        '
        Me.pb_highlighted_data_colour.BackColor = System.Drawing.Color.Magenta
        Me.pb_highlighted_data_colour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_highlighted_data_colour.Enabled = False
        Me.pb_highlighted_data_colour.Name = "pb_highlighted_data_colour"
        Me.pb_highlighted_data_colour.Size = New System.Drawing.Size(23, 23)
        Me.pb_highlighted_data_colour.Visible = False
        '
        'btn_BG_pick_curve_colour
        '
        Me.btn_BG_pick_curve_colour.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn_BG_pick_curve_colour.ForeColor = System.Drawing.Color.White
        Me.btn_BG_pick_curve_colour.Name = "btn_BG_pick_curve_colour"
        Me.btn_BG_pick_curve_colour.Size = New System.Drawing.Size(95, 23)
        Me.btn_BG_pick_curve_colour.Text = "BG Pick Colour"
        Me.btn_BG_pick_curve_colour.UseVisualStyleBackColor = False
        '
        'Label_xaxis_xplot
        '
        Me.Label_xaxis_xplot.AutoSize = True
        Me.Label_xaxis_xplot.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label_xaxis_xplot.Name = "Label_xaxis_xplot"
        Me.Label_xaxis_xplot.Text = "Xplot X"
        '
        'cb_xaxis_xplot
        '
        Me.cb_xaxis_xplot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_xaxis_xplot.Name = "cb_xaxis_xplot"
        Me.cb_xaxis_xplot.Size = New System.Drawing.Size(110, 21)
        '
        'Label_yaxis_xplot
        '
        Me.Label_yaxis_xplot.AutoSize = True
        Me.Label_yaxis_xplot.Margin = New System.Windows.Forms.Padding(3, 8, 0, 0)
        Me.Label_yaxis_xplot.Name = "Label_yaxis_xplot"
        Me.Label_yaxis_xplot.Text = "Xplot Y"
        '
        'cb_yaxis_xplot
        '
        Me.cb_yaxis_xplot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_yaxis_xplot.Name = "cb_yaxis_xplot"
        Me.cb_yaxis_xplot.Size = New System.Drawing.Size(110, 21)
        '
        'FlowLayoutPanel_levels
        '
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_FileName_without_Extension)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_xaxis_min)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_xaxis_min)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_xaxis_max)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_xaxis_max)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_water_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_water_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_oil_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_oil_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_gas_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_gas_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_ratio_oil_water_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_ratio_oil_water_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_ratio_gas_oil_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_ratio_gas_oil_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.Label_ratio_gas_water_base)
        Me.FlowLayoutPanel_levels.Controls.Add(Me.lbl_ratio_gas_water_base)
        Me.FlowLayoutPanel_levels.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel_levels.Location = New System.Drawing.Point(0, 58)
        Me.FlowLayoutPanel_levels.Name = "FlowLayoutPanel_levels"
        Me.FlowLayoutPanel_levels.Size = New System.Drawing.Size(1264, 24)
        Me.FlowLayoutPanel_levels.TabIndex = 2
        '
        'lbl_FileName_without_Extension
        '
        Me.lbl_FileName_without_Extension.AutoSize = True
        Me.lbl_FileName_without_Extension.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FileName_without_Extension.Margin = New System.Windows.Forms.Padding(3, 5, 12, 0)
        Me.lbl_FileName_without_Extension.Name = "lbl_FileName_without_Extension"
        '
        'Label_xaxis_min
        '
        Me.Label_xaxis_min.AutoSize = True
        Me.Label_xaxis_min.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_xaxis_min.Name = "Label_xaxis_min"
        Me.Label_xaxis_min.Text = "X Min:"
        '
        'lbl_xaxis_min
        '
        Me.lbl_xaxis_min.AutoSize = True
        Me.lbl_xaxis_min.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_xaxis_min.Name = "lbl_xaxis_min"
        '
        'Label_xaxis_max
        '
        Me.Label_xaxis_max.AutoSize = True
        Me.Label_xaxis_max.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_xaxis_max.Name = "Label_xaxis_max"
        Me.Label_xaxis_max.Text = "X Max:"
        '
        'lbl_xaxis_max
        '
        Me.lbl_xaxis_max.AutoSize = True
        Me.lbl_xaxis_max.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_xaxis_max.Name = "lbl_xaxis_max"
        '
        'Label_water_base
        '
        Me.Label_water_base.AutoSize = True
        Me.Label_water_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_water_base.Name = "Label_water_base"
        Me.Label_water_base.Text = "BG:"
        '
        'lbl_water_base
        '
        Me.lbl_water_base.AutoSize = True
        Me.lbl_water_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_water_base.Name = "lbl_water_base"
        '
        'Label_oil_base
        '
        Me.Label_oil_base.AutoSize = True
        Me.Label_oil_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_oil_base.Name = "Label_oil_base"
        Me.Label_oil_base.Text = "OS1:"
        '
        'lbl_oil_base
        '
        Me.lbl_oil_base.AutoSize = True
        Me.lbl_oil_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_oil_base.Name = "lbl_oil_base"
        '
        'Label_gas_base
        '
        Me.Label_gas_base.AutoSize = True
        Me.Label_gas_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_gas_base.Name = "Label_gas_base"
        Me.Label_gas_base.Text = "OS2:"
        '
        'lbl_gas_base
        '
        Me.lbl_gas_base.AutoSize = True
        Me.lbl_gas_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_gas_base.Name = "lbl_gas_base"
        '
        'Label_ratio_oil_water_base
        '
        Me.Label_ratio_oil_water_base.AutoSize = True
        Me.Label_ratio_oil_water_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_ratio_oil_water_base.Name = "Label_ratio_oil_water_base"
        Me.Label_ratio_oil_water_base.Text = "OS1/BG:"
        '
        'lbl_ratio_oil_water_base
        '
        Me.lbl_ratio_oil_water_base.AutoSize = True
        Me.lbl_ratio_oil_water_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_ratio_oil_water_base.Name = "lbl_ratio_oil_water_base"
        '
        'Label_ratio_gas_oil_base
        '
        Me.Label_ratio_gas_oil_base.AutoSize = True
        Me.Label_ratio_gas_oil_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_ratio_gas_oil_base.Name = "Label_ratio_gas_oil_base"
        Me.Label_ratio_gas_oil_base.Text = "OS2/OS1:"
        '
        'lbl_ratio_gas_oil_base
        '
        Me.lbl_ratio_gas_oil_base.AutoSize = True
        Me.lbl_ratio_gas_oil_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_ratio_gas_oil_base.Name = "lbl_ratio_gas_oil_base"
        '
        'Label_ratio_gas_water_base
        '
        Me.Label_ratio_gas_water_base.AutoSize = True
        Me.Label_ratio_gas_water_base.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.Label_ratio_gas_water_base.Name = "Label_ratio_gas_water_base"
        Me.Label_ratio_gas_water_base.Text = "OS2/BG:"
        '
        'lbl_ratio_gas_water_base
        '
        Me.lbl_ratio_gas_water_base.AutoSize = True
        Me.lbl_ratio_gas_water_base.Margin = New System.Windows.Forms.Padding(0, 5, 8, 0)
        Me.lbl_ratio_gas_water_base.Name = "lbl_ratio_gas_water_base"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_filename, Me.chart1_ToolStripStatus_area, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 779)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip1.TabIndex = 4
        '
        'ToolStripStatusLabel_filename
        '
        Me.ToolStripStatusLabel_filename.Name = "ToolStripStatusLabel_filename"
        '
        'chart1_ToolStripStatus_area
        '
        Me.chart1_ToolStripStatus_area.BackColor = System.Drawing.Color.Yellow
        Me.chart1_ToolStripStatus_area.Name = "chart1_ToolStripStatus_area"
        Me.chart1_ToolStripStatus_area.Text = "Area = "
        Me.chart1_ToolStripStatus_area.Visible = False
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(150, 16)
        '
        'SplitContainer_main
        '
        Me.SplitContainer_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_main.Location = New System.Drawing.Point(0, 82)
        Me.SplitContainer_main.Name = "SplitContainer_main"
        '
        'SplitContainer_main.Panel1
        '
        Me.SplitContainer_main.Panel1.Controls.Add(Me.SplitContainer_data)
        '
        'SplitContainer_main.Panel2
        '
        Me.SplitContainer_main.Panel2.Controls.Add(Me.SplitContainer_charts)
        Me.SplitContainer_main.Size = New System.Drawing.Size(1264, 697)
        Me.SplitContainer_main.SplitterDistance = 280
        Me.SplitContainer_main.TabIndex = 3
        '
        'SplitContainer_data
        '
        Me.SplitContainer_data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_data.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_data.Name = "SplitContainer_data"
        Me.SplitContainer_data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_data.Panel1
        '
        Me.SplitContainer_data.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer_data.Panel2
        '
        Me.SplitContainer_data.Panel2.Controls.Add(Me.DGV_Add_Prospect_Polygon)
        Me.SplitContainer_data.Panel2.Controls.Add(Me.btn_add_prospect_polygon)
        Me.SplitContainer_data.Size = New System.Drawing.Size(300, 697)
        Me.SplitContainer_data.SplitterDistance = 480
        Me.SplitContainer_data.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(300, 480)
        Me.DataGridView1.TabIndex = 0
        '
        'DGV_Add_Prospect_Polygon
        '
        Me.DGV_Add_Prospect_Polygon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Add_Prospect_Polygon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.X, Me.Y})
        Me.DGV_Add_Prospect_Polygon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_Add_Prospect_Polygon.Location = New System.Drawing.Point(0, 0)
        Me.DGV_Add_Prospect_Polygon.Name = "DGV_Add_Prospect_Polygon"
        Me.DGV_Add_Prospect_Polygon.Size = New System.Drawing.Size(300, 190)
        Me.DGV_Add_Prospect_Polygon.TabIndex = 0
        '
        'X
        '
        Me.X.HeaderText = "X"
        Me.X.Name = "X"
        '
        'Y
        '
        Me.Y.HeaderText = "Y"
        Me.Y.Name = "Y"
        '
        'btn_add_prospect_polygon
        '
        Me.btn_add_prospect_polygon.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_add_prospect_polygon.Name = "btn_add_prospect_polygon"
        Me.btn_add_prospect_polygon.Size = New System.Drawing.Size(300, 23)
        Me.btn_add_prospect_polygon.TabIndex = 1
        Me.btn_add_prospect_polygon.Text = "Add Polygon"
        Me.btn_add_prospect_polygon.UseVisualStyleBackColor = True
        '
        'SplitContainer_charts
        '
        Me.SplitContainer_charts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_charts.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_charts.Name = "SplitContainer_charts"
        '
        'SplitContainer_charts.Panel1
        '
        Me.SplitContainer_charts.Panel1.Controls.Add(Me.Chart1)
        '
        'SplitContainer_charts.Panel2
        '
        Me.SplitContainer_charts.Panel2.Controls.Add(Me.Chart2_ratio_curve)
        Me.SplitContainer_charts.Panel2.Controls.Add(Me.FlowLayoutPanel_ratio_curves)
        Me.SplitContainer_charts.Size = New System.Drawing.Size(960, 697)
        Me.SplitContainer_charts.SplitterDistance = 500
        Me.SplitContainer_charts.TabIndex = 0
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Black
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisX.LineColor = System.Drawing.Color.White
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LineColor = System.Drawing.Color.White
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series1.MarkerColor = System.Drawing.Color.DodgerBlue
        Series1.MarkerBorderColor = System.Drawing.Color.DodgerBlue
        Series1.MarkerSize = 6
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series1.Name = "Input_Data"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.RoyalBlue
        Series2.IsVisibleInLegend = False
        Series2.Name = "Background Pick"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Red
        Series3.IsVisibleInLegend = False
        Series3.Name = "On-Structure1 Pick"
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series4.IsVisibleInLegend = False
        Series4.Name = "On-Structure2 Pick"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series5.MarkerColor = System.Drawing.Color.Magenta
        Series5.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series5.Name = "Xplot_selection_points"
        Series6.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Color = System.Drawing.Color.Yellow
        Series6.Name = "Drawn_Polygon"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Series.Add(Series6)
        Me.Chart1.Size = New System.Drawing.Size(560, 697)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'Chart2_ratio_curve
        '
        Me.Chart2_ratio_curve.BackColor = System.Drawing.Color.Black
        ChartArea2.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea2.AxisX.LineColor = System.Drawing.Color.White
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea2.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea2.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea2.AxisY.LineColor = System.Drawing.Color.White
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea2.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea2.AxisY.Title = "Stacked Mean / BG"
        ChartArea2.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea2.BackColor = System.Drawing.Color.Black
        ChartArea2.Name = "ChartArea1"
        Me.Chart2_ratio_curve.ChartAreas.Add(ChartArea2)
        Me.Chart2_ratio_curve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart2_ratio_curve.Location = New System.Drawing.Point(0, 0)
        Me.Chart2_ratio_curve.Name = "Chart2_ratio_curve"
        Series7.BorderWidth = 2
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Orange
        Series7.Name = "Stkd_mean_by_BG"
        Series8.BorderWidth = 2
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Color = System.Drawing.Color.DodgerBlue
        Series8.Name = "reference_ratio_curve"
        Series9.BorderWidth = 2
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Color = System.Drawing.Color.LimeGreen
        Series9.Name = "reference_ratio_curve2"
        Series10.BorderWidth = 2
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.Magenta
        Series10.Name = "reference_ratio_curve3"
        Series11.BorderWidth = 2
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.Gold
        Series11.Name = "reference_ratio_curve4"
        Series12.BorderWidth = 2
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Color = System.Drawing.Color.Red
        Series12.Name = "reference_ratio_curve5"
        Me.Chart2_ratio_curve.Series.Add(Series7)
        Me.Chart2_ratio_curve.Series.Add(Series8)
        Me.Chart2_ratio_curve.Series.Add(Series9)
        Me.Chart2_ratio_curve.Series.Add(Series10)
        Me.Chart2_ratio_curve.Series.Add(Series11)
        Me.Chart2_ratio_curve.Series.Add(Series12)
        Me.Chart2_ratio_curve.Size = New System.Drawing.Size(396, 547)
        Me.Chart2_ratio_curve.TabIndex = 0
        Me.Chart2_ratio_curve.Text = "Chart2"
        '
        'FlowLayoutPanel_ratio_curves
        '
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.lbl_ratio_curve1_filename)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.btn_delete_reference_ratio_curve)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.lbl_ratio_curve2_filename)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.btn_delete_reference_ratio_curve2)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.lbl_ratio_curve3_filename)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.btn_delete_reference_ratio_curve3)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.lbl_ratio_curve4_filename)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.btn_delete_reference_ratio_curve4)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.lbl_ratio_curve5_filename)
        Me.FlowLayoutPanel_ratio_curves.Controls.Add(Me.btn_delete_reference_ratio_curve5)
        Me.FlowLayoutPanel_ratio_curves.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel_ratio_curves.Location = New System.Drawing.Point(0, 547)
        Me.FlowLayoutPanel_ratio_curves.Name = "FlowLayoutPanel_ratio_curves"
        Me.FlowLayoutPanel_ratio_curves.Size = New System.Drawing.Size(396, 150)
        Me.FlowLayoutPanel_ratio_curves.TabIndex = 1
        '
        'lbl_ratio_curve1_filename
        '
        Me.lbl_ratio_curve1_filename.Name = "lbl_ratio_curve1_filename"
        Me.lbl_ratio_curve1_filename.Size = New System.Drawing.Size(220, 23)
        Me.lbl_ratio_curve1_filename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_delete_reference_ratio_curve
        '
        Me.btn_delete_reference_ratio_curve.Enabled = False
        Me.btn_delete_reference_ratio_curve.Name = "btn_delete_reference_ratio_curve"
        Me.btn_delete_reference_ratio_curve.Size = New System.Drawing.Size(60, 23)
        Me.btn_delete_reference_ratio_curve.Text = "Delete 1"
        Me.btn_delete_reference_ratio_curve.UseVisualStyleBackColor = True
        '
        'lbl_ratio_curve2_filename
        '
        Me.lbl_ratio_curve2_filename.Name = "lbl_ratio_curve2_filename"
        Me.lbl_ratio_curve2_filename.Size = New System.Drawing.Size(220, 23)
        Me.lbl_ratio_curve2_filename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_delete_reference_ratio_curve2
        '
        Me.btn_delete_reference_ratio_curve2.Enabled = False
        Me.btn_delete_reference_ratio_curve2.Name = "btn_delete_reference_ratio_curve2"
        Me.btn_delete_reference_ratio_curve2.Size = New System.Drawing.Size(60, 23)
        Me.btn_delete_reference_ratio_curve2.Text = "Delete 2"
        Me.btn_delete_reference_ratio_curve2.UseVisualStyleBackColor = True
        '
        'lbl_ratio_curve3_filename
        '
        Me.lbl_ratio_curve3_filename.Name = "lbl_ratio_curve3_filename"
        Me.lbl_ratio_curve3_filename.Size = New System.Drawing.Size(220, 23)
        Me.lbl_ratio_curve3_filename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_delete_reference_ratio_curve3
        '
        Me.btn_delete_reference_ratio_curve3.Enabled = False
        Me.btn_delete_reference_ratio_curve3.Name = "btn_delete_reference_ratio_curve3"
        Me.btn_delete_reference_ratio_curve3.Size = New System.Drawing.Size(60, 23)
        Me.btn_delete_reference_ratio_curve3.Text = "Delete 3"
        Me.btn_delete_reference_ratio_curve3.UseVisualStyleBackColor = True
        '
        'lbl_ratio_curve4_filename
        '
        Me.lbl_ratio_curve4_filename.Name = "lbl_ratio_curve4_filename"
        Me.lbl_ratio_curve4_filename.Size = New System.Drawing.Size(220, 23)
        Me.lbl_ratio_curve4_filename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_delete_reference_ratio_curve4
        '
        Me.btn_delete_reference_ratio_curve4.Enabled = False
        Me.btn_delete_reference_ratio_curve4.Name = "btn_delete_reference_ratio_curve4"
        Me.btn_delete_reference_ratio_curve4.Size = New System.Drawing.Size(60, 23)
        Me.btn_delete_reference_ratio_curve4.Text = "Delete 4"
        Me.btn_delete_reference_ratio_curve4.UseVisualStyleBackColor = True
        '
        'lbl_ratio_curve5_filename
        '
        Me.lbl_ratio_curve5_filename.Name = "lbl_ratio_curve5_filename"
        Me.lbl_ratio_curve5_filename.Size = New System.Drawing.Size(220, 23)
        Me.lbl_ratio_curve5_filename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_delete_reference_ratio_curve5
        '
        Me.btn_delete_reference_ratio_curve5.Enabled = False
        Me.btn_delete_reference_ratio_curve5.Name = "btn_delete_reference_ratio_curve5"
        Me.btn_delete_reference_ratio_curve5.Size = New System.Drawing.Size(60, 23)
        Me.btn_delete_reference_ratio_curve5.Text = "Delete 5"
        Me.btn_delete_reference_ratio_curve5.UseVisualStyleBackColor = True
        '
        'Stacked_mean
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 760)
        Me.Controls.Add(Me.SplitContainer_main)
        Me.Controls.Add(Me.FlowLayoutPanel_levels)
        Me.Controls.Add(Me.FlowLayoutPanel_axes)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Stacked_mean"
        Me.Text = "Stacked Mean"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.FlowLayoutPanel_axes.ResumeLayout(False)
        Me.FlowLayoutPanel_axes.PerformLayout()
        CType(Me.pb_highlighted_data_colour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel_levels.ResumeLayout(False)
        Me.FlowLayoutPanel_levels.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer_main.Panel1.ResumeLayout(False)
        Me.SplitContainer_main.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_main.ResumeLayout(False)
        Me.SplitContainer_data.Panel1.ResumeLayout(False)
        Me.SplitContainer_data.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer_data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_data.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Add_Prospect_Polygon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_charts.Panel1.ResumeLayout(False)
        Me.SplitContainer_charts.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer_charts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_charts.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2_ratio_curve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel_ratio_curves.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RatioCurveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TSMI_load_ratio_curve1 As ToolStripMenuItem
    Friend WithEvents TSMI_load_ratio_curve2 As ToolStripMenuItem
    Friend WithEvents TSMI_load_ratio_curve3 As ToolStripMenuItem
    Friend WithEvents TSMI_load_ratio_curve4 As ToolStripMenuItem
    Friend WithEvents TSMI_load_ratio_curve5 As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditBGToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditOS1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditOS2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents XplotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SimpleOperationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MultiChartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BGReferencePlotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ThemeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_Black As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_AntiqueWhite As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_White As ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel_axes As FlowLayoutPanel
    Friend WithEvents Label_xaxis As Label
    Friend WithEvents cb_xaxis As ComboBox
    Friend WithEvents Label_yaxis As Label
    Friend WithEvents cb_yaxis As ComboBox
    Friend WithEvents Label_rotation_angle As Label
    Friend WithEvents tb_rotation_angle As TextBox
    Friend WithEvents btn_rotation_angle_apply As Button
    Friend WithEvents btn_chart1_draw_polygon As Button
    Friend WithEvents btn_chart1_clear_polygon As Button
    Friend WithEvents bt_highlighted_data_sizeplus As Button
    Friend WithEvents bt_highlighted_data_sizeminus As Button
    Friend WithEvents pb_highlighted_data_colour As PictureBox
    Friend WithEvents btn_BG_pick_curve_colour As Button
    Friend WithEvents Label_xaxis_xplot As Label
    Friend WithEvents cb_xaxis_xplot As ComboBox
    Friend WithEvents Label_yaxis_xplot As Label
    Friend WithEvents cb_yaxis_xplot As ComboBox
    Friend WithEvents FlowLayoutPanel_levels As FlowLayoutPanel
    Friend WithEvents lbl_FileName_without_Extension As Label
    Friend WithEvents Label_xaxis_min As Label
    Friend WithEvents lbl_xaxis_min As Label
    Friend WithEvents Label_xaxis_max As Label
    Friend WithEvents lbl_xaxis_max As Label
    Friend WithEvents Label_water_base As Label
    Friend WithEvents lbl_water_base As Label
    Friend WithEvents Label_oil_base As Label
    Friend WithEvents lbl_oil_base As Label
    Friend WithEvents Label_gas_base As Label
    Friend WithEvents lbl_gas_base As Label
    Friend WithEvents Label_ratio_oil_water_base As Label
    Friend WithEvents lbl_ratio_oil_water_base As Label
    Friend WithEvents Label_ratio_gas_oil_base As Label
    Friend WithEvents lbl_ratio_gas_oil_base As Label
    Friend WithEvents Label_ratio_gas_water_base As Label
    Friend WithEvents lbl_ratio_gas_water_base As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel_filename As ToolStripStatusLabel
    Friend WithEvents chart1_ToolStripStatus_area As ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As ToolStripProgressBar
    Friend WithEvents SplitContainer_main As SplitContainer
    Friend WithEvents SplitContainer_data As SplitContainer
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DGV_Add_Prospect_Polygon As DataGridView
    Friend WithEvents X As DataGridViewTextBoxColumn
    Friend WithEvents Y As DataGridViewTextBoxColumn
    Friend WithEvents btn_add_prospect_polygon As Button
    Friend WithEvents SplitContainer_charts As SplitContainer
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2_ratio_curve As DataVisualization.Charting.Chart
    Friend WithEvents FlowLayoutPanel_ratio_curves As FlowLayoutPanel
    Friend WithEvents lbl_ratio_curve1_filename As Label
    Friend WithEvents btn_delete_reference_ratio_curve As Button
    Friend WithEvents lbl_ratio_curve2_filename As Label
    Friend WithEvents btn_delete_reference_ratio_curve2 As Button
    Friend WithEvents lbl_ratio_curve3_filename As Label
    Friend WithEvents btn_delete_reference_ratio_curve3 As Button
    Friend WithEvents lbl_ratio_curve4_filename As Label
    Friend WithEvents btn_delete_reference_ratio_curve4 As Button
    Friend WithEvents lbl_ratio_curve5_filename As Label
    Friend WithEvents btn_delete_reference_ratio_curve5 As Button
End Class

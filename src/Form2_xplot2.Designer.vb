Partial Class Form2_xplot2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_xplot2))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_xplot_show_hide_data_panel = New System.Windows.Forms.Button()
        Me.btn_highlight_on_main_chart1 = New System.Windows.Forms.Button()
        Me.btn_show_prospect_polygon = New System.Windows.Forms.Button()
        Me.Xplot_unzoom_btn = New System.Windows.Forms.Button()
        Me.Xplot_zoom_btn = New System.Windows.Forms.Button()
        Me.btn_chart2_add_title = New System.Windows.Forms.Button()
        Me.btn_chart_title_add_ok = New System.Windows.Forms.Button()
        Me.btn_chart2_draw_polygon = New System.Windows.Forms.Button()
        Me.btn_chart2_clear_polygon = New System.Windows.Forms.Button()
        Me.tb_chart2_title = New System.Windows.Forms.TextBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Xplot_ToolStripStatus_filename_eye = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_chart2_filename = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatus_Xplot_grid_on_off = New System.Windows.Forms.ToolStripSplitButton()
        Me.FontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxesTickLabelFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxesTitleFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartTitleFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_GridYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_GridXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_GridsXYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_AxisYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_AxisXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_AxesXYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Colour_ChartTitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridLineStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Solid_LS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dash_LS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dashdot_LS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dashdotdot_LS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dot_LS_TSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grid_XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Grids_XYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSplitButton_PolyPoint = New System.Windows.Forms.ToolStripSplitButton()
        Me.AddedPolygonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Size = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Size_plus = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Size_minus = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type_Solid = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type_Dash = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type_Dashdot = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type_Dashdotdot = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Type_Dot = New System.Windows.Forms.ToolStripMenuItem()
        Me.AP_Colour = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawnPolygonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Size = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Size_plus = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Size_minus = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type_Solid = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type_Dash = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type_Dashdot = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type_Dashdotdot = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Type_Dot = New System.Windows.Forms.ToolStripMenuItem()
        Me.DP_Colour = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsidePointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Size = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Size_plus = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Size_minus = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type_Square = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type_Circle = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type_Diamond = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type_Triangle = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Type_Cross = New System.Windows.Forms.ToolStripMenuItem()
        Me.OP_Colour = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Size = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Size_plus = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Size_minus = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type_Square = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type_Circle = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type_Diamond = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type_Triangle = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Type_Cross = New System.Windows.Forms.ToolStripMenuItem()
        Me.SP_Colour = New System.Windows.Forms.ToolStripMenuItem()
        Me.chart2_ToolStripStatus_area = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chart2_ToolStripStatus_Pros_area = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chart2_ToolStripStatus_X = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chart2_ToolStripStatus_Y = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CheckBox_chart2_legend = New System.Windows.Forms.CheckBox()
        Me.DGV_chart2_draw_polygon = New System.Windows.Forms.DataGridView()
        Me.x_pick = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.y_pick = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Main_SplitContainer_Xplot = New System.Windows.Forms.SplitContainer()
        Me.Panel1.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DGV_chart2_draw_polygon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Main_SplitContainer_Xplot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main_SplitContainer_Xplot.Panel1.SuspendLayout()
        Me.Main_SplitContainer_Xplot.Panel2.SuspendLayout()
        Me.Main_SplitContainer_Xplot.SuspendLayout()
        Me.SuspendLayout()
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.BackColor = System.Drawing.Color.Black
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.BackColor = System.Drawing.Color.Black
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.Padding = New System.Windows.Forms.Padding(0, 0, 25, 25)
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.BackColor = System.Drawing.Color.Black
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.BackColor = System.Drawing.Color.Black
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Size = New System.Drawing.Size(504, 484)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn_xplot_show_hide_data_panel)
        Me.Panel1.Controls.Add(Me.btn_highlight_on_main_chart1)
        Me.Panel1.Controls.Add(Me.btn_show_prospect_polygon)
        Me.Panel1.Controls.Add(Me.Xplot_unzoom_btn)
        Me.Panel1.Controls.Add(Me.Xplot_zoom_btn)
        Me.Panel1.Controls.Add(Me.btn_chart2_add_title)
        Me.Panel1.Controls.Add(Me.btn_chart_title_add_ok)
        Me.Panel1.Controls.Add(Me.btn_chart2_draw_polygon)
        Me.Panel1.Controls.Add(Me.btn_chart2_clear_polygon)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 35)
        Me.Panel1.TabIndex = 6
        '
        'btn_xplot_show_hide_data_panel
        '
        Me.btn_xplot_show_hide_data_panel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_xplot_show_hide_data_panel.BackColor = System.Drawing.Color.Black
        Me.btn_xplot_show_hide_data_panel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_xplot_show_hide_data_panel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_xplot_show_hide_data_panel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_xplot_show_hide_data_panel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_xplot_show_hide_data_panel.ForeColor = System.Drawing.Color.White
        Me.btn_xplot_show_hide_data_panel.Location = New System.Drawing.Point(916, 2)
        Me.btn_xplot_show_hide_data_panel.Name = "btn_xplot_show_hide_data_panel"
        Me.btn_xplot_show_hide_data_panel.Size = New System.Drawing.Size(125, 31)
        Me.btn_xplot_show_hide_data_panel.TabIndex = 18
        Me.btn_xplot_show_hide_data_panel.Text = "Show/Hide Table"
        Me.btn_xplot_show_hide_data_panel.UseVisualStyleBackColor = False
        '
        'btn_highlight_on_main_chart1
        '
        Me.btn_highlight_on_main_chart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_highlight_on_main_chart1.BackColor = System.Drawing.Color.Black
        Me.btn_highlight_on_main_chart1.Enabled = False
        Me.btn_highlight_on_main_chart1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_highlight_on_main_chart1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_highlight_on_main_chart1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_highlight_on_main_chart1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_highlight_on_main_chart1.ForeColor = System.Drawing.Color.White
        Me.btn_highlight_on_main_chart1.Location = New System.Drawing.Point(315, 2)
        Me.btn_highlight_on_main_chart1.Name = "btn_highlight_on_main_chart1"
        Me.btn_highlight_on_main_chart1.Size = New System.Drawing.Size(108, 31)
        Me.btn_highlight_on_main_chart1.TabIndex = 17
        Me.btn_highlight_on_main_chart1.Text = "Re-Highlight"
        Me.btn_highlight_on_main_chart1.UseVisualStyleBackColor = False
        Me.btn_highlight_on_main_chart1.Visible = False
        '
        'btn_show_prospect_polygon
        '
        Me.btn_show_prospect_polygon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_show_prospect_polygon.BackColor = System.Drawing.Color.Gray
        Me.btn_show_prospect_polygon.Enabled = False
        Me.btn_show_prospect_polygon.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_show_prospect_polygon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_show_prospect_polygon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_show_prospect_polygon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_show_prospect_polygon.ForeColor = System.Drawing.Color.White
        Me.btn_show_prospect_polygon.Location = New System.Drawing.Point(762, 2)
        Me.btn_show_prospect_polygon.Name = "btn_show_prospect_polygon"
        Me.btn_show_prospect_polygon.Size = New System.Drawing.Size(151, 31)
        Me.btn_show_prospect_polygon.TabIndex = 16
        Me.btn_show_prospect_polygon.Text = "Show Added Polygon"
        Me.btn_show_prospect_polygon.UseVisualStyleBackColor = False
        '
        'Xplot_unzoom_btn
        '
        Me.Xplot_unzoom_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Xplot_unzoom_btn.BackColor = System.Drawing.Color.Black
        Me.Xplot_unzoom_btn.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Xplot_unzoom_btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.Xplot_unzoom_btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Xplot_unzoom_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xplot_unzoom_btn.ForeColor = System.Drawing.Color.White
        Me.Xplot_unzoom_btn.Location = New System.Drawing.Point(651, 2)
        Me.Xplot_unzoom_btn.Name = "Xplot_unzoom_btn"
        Me.Xplot_unzoom_btn.Size = New System.Drawing.Size(108, 31)
        Me.Xplot_unzoom_btn.TabIndex = 10
        Me.Xplot_unzoom_btn.Text = "Unzoom"
        Me.Xplot_unzoom_btn.UseVisualStyleBackColor = False
        '
        'Xplot_zoom_btn
        '
        Me.Xplot_zoom_btn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Xplot_zoom_btn.BackColor = System.Drawing.Color.Black
        Me.Xplot_zoom_btn.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Xplot_zoom_btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.Xplot_zoom_btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Xplot_zoom_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xplot_zoom_btn.ForeColor = System.Drawing.Color.White
        Me.Xplot_zoom_btn.Location = New System.Drawing.Point(540, 2)
        Me.Xplot_zoom_btn.Name = "Xplot_zoom_btn"
        Me.Xplot_zoom_btn.Size = New System.Drawing.Size(108, 31)
        Me.Xplot_zoom_btn.TabIndex = 9
        Me.Xplot_zoom_btn.Text = "Zoom"
        Me.Xplot_zoom_btn.UseVisualStyleBackColor = False
        '
        'btn_chart2_add_title
        '
        Me.btn_chart2_add_title.BackColor = System.Drawing.Color.Black
        Me.btn_chart2_add_title.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_chart2_add_title.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_chart2_add_title.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_chart2_add_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_chart2_add_title.ForeColor = System.Drawing.Color.White
        Me.btn_chart2_add_title.Location = New System.Drawing.Point(3, 2)
        Me.btn_chart2_add_title.Name = "btn_chart2_add_title"
        Me.btn_chart2_add_title.Size = New System.Drawing.Size(108, 31)
        Me.btn_chart2_add_title.TabIndex = 11
        Me.btn_chart2_add_title.Text = "Add Title"
        Me.btn_chart2_add_title.UseVisualStyleBackColor = False
        '
        'btn_chart_title_add_ok
        '
        Me.btn_chart_title_add_ok.BackColor = System.Drawing.Color.Black
        Me.btn_chart_title_add_ok.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_chart_title_add_ok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_chart_title_add_ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_chart_title_add_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_chart_title_add_ok.ForeColor = System.Drawing.Color.White
        Me.btn_chart_title_add_ok.Location = New System.Drawing.Point(3, 2)
        Me.btn_chart_title_add_ok.Name = "btn_chart_title_add_ok"
        Me.btn_chart_title_add_ok.Size = New System.Drawing.Size(108, 31)
        Me.btn_chart_title_add_ok.TabIndex = 12
        Me.btn_chart_title_add_ok.Text = "O.K."
        Me.btn_chart_title_add_ok.UseVisualStyleBackColor = False
        Me.btn_chart_title_add_ok.Visible = False
        '
        'btn_chart2_draw_polygon
        '
        Me.btn_chart2_draw_polygon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_chart2_draw_polygon.BackColor = System.Drawing.Color.Black
        Me.btn_chart2_draw_polygon.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_chart2_draw_polygon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_chart2_draw_polygon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_chart2_draw_polygon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_chart2_draw_polygon.ForeColor = System.Drawing.Color.White
        Me.btn_chart2_draw_polygon.Location = New System.Drawing.Point(429, 2)
        Me.btn_chart2_draw_polygon.Name = "btn_chart2_draw_polygon"
        Me.btn_chart2_draw_polygon.Size = New System.Drawing.Size(108, 31)
        Me.btn_chart2_draw_polygon.TabIndex = 14
        Me.btn_chart2_draw_polygon.Text = "Draw Polygon"
        Me.btn_chart2_draw_polygon.UseVisualStyleBackColor = False
        '
        'btn_chart2_clear_polygon
        '
        Me.btn_chart2_clear_polygon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_chart2_clear_polygon.BackColor = System.Drawing.Color.Black
        Me.btn_chart2_clear_polygon.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btn_chart2_clear_polygon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_chart2_clear_polygon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_chart2_clear_polygon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_chart2_clear_polygon.ForeColor = System.Drawing.Color.White
        Me.btn_chart2_clear_polygon.Location = New System.Drawing.Point(429, 2)
        Me.btn_chart2_clear_polygon.Name = "btn_chart2_clear_polygon"
        Me.btn_chart2_clear_polygon.Size = New System.Drawing.Size(108, 31)
        Me.btn_chart2_clear_polygon.TabIndex = 15
        Me.btn_chart2_clear_polygon.Text = "Clear Polygon"
        Me.btn_chart2_clear_polygon.UseVisualStyleBackColor = False
        Me.btn_chart2_clear_polygon.Visible = False
        '
        'tb_chart2_title
        '
        Me.tb_chart2_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_chart2_title.Location = New System.Drawing.Point(116, 6)
        Me.tb_chart2_title.Name = "tb_chart2_title"
        Me.tb_chart2_title.Size = New System.Drawing.Size(108, 22)
        Me.tb_chart2_title.TabIndex = 13
        Me.tb_chart2_title.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb_chart2_title.Visible = False
        '
        'Chart2
        '
        Me.Chart2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.Chart2.BackColor = System.Drawing.Color.Black
        Me.Chart2.BorderSkin.BorderColor = System.Drawing.Color.White
        Me.Chart2.BorderSkin.BorderWidth = 2
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisX.LineColor = System.Drawing.Color.White
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea1.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea1.AxisX2.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisY.LineColor = System.Drawing.Color.White
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea1.AxisY.MaximumAutoSize = 50.0!
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea1.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea1.AxisY2.LineColor = System.Drawing.Color.White
        ChartArea1.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea1.BackColor = System.Drawing.Color.Black
        ChartArea1.BorderColor = System.Drawing.Color.MidnightBlue
        ChartArea1.CursorX.Interval = 1.0E-05R
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea1.CursorX.SelectionColor = System.Drawing.Color.Transparent
        ChartArea1.CursorY.Interval = 1.0E-05R
        ChartArea1.CursorY.IsUserEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea1.CursorY.SelectionColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Me.Chart2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackColor = System.Drawing.Color.Black
        Legend1.BorderColor = System.Drawing.Color.Black
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend1.ForeColor = System.Drawing.Color.White
        Legend1.IsTextAutoFit = False
        Legend1.Name = "Legend1"
        Legend1.TitleBackColor = System.Drawing.Color.Black
        Legend1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend1.TitleForeColor = System.Drawing.Color.White
        Me.Chart2.Legends.Add(Legend1)
        Me.Chart2.Location = New System.Drawing.Point(0, 0)
        Me.Chart2.Name = "Chart2"
        Series1.BackImageTransparentColor = System.Drawing.Color.White
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series1.LabelBorderWidth = 2
        Series1.Legend = "Legend1"
        Series1.MarkerColor = System.Drawing.Color.White
        Series1.MarkerSize = 4
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series1.Name = "Outside_Polygon"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series2.Legend = "Legend1"
        Series2.MarkerBorderColor = System.Drawing.Color.GreenYellow
        Series2.MarkerColor = System.Drawing.Color.GreenYellow
        Series2.MarkerSize = 10
        Series2.Name = "Inside_Polygon"
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Red
        Series3.Legend = "Legend1"
        Series3.MarkerSize = 12
        Series3.Name = "Prospect_Polygon"
        Series4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.Yellow
        Series4.Legend = "Legend1"
        Series4.Name = "Drawn_Polygon"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Series.Add(Series4)
        Me.Chart2.Size = New System.Drawing.Size(834, 727)
        Me.Chart2.TabIndex = 5
        Me.Chart2.Text = "Chart1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Xplot_ToolStripStatus_filename_eye, Me.ToolStripStatusLabel_chart2_filename, Me.ToolStripStatus_Xplot_grid_on_off, Me.ToolStripSplitButton_PolyPoint, Me.chart2_ToolStripStatus_area, Me.chart2_ToolStripStatus_Pros_area, Me.chart2_ToolStripStatus_X, Me.chart2_ToolStripStatus_Y})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 762)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1045, 25)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Xplot_ToolStripStatus_filename_eye
        '
        Me.Xplot_ToolStripStatus_filename_eye.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Xplot_ToolStripStatus_filename_eye.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Xplot_ToolStripStatus_filename_eye.Image = My.Resources.Resources.Eye
        Me.Xplot_ToolStripStatus_filename_eye.Name = "Xplot_ToolStripStatus_filename_eye"
        Me.Xplot_ToolStripStatus_filename_eye.Size = New System.Drawing.Size(20, 20)
        Me.Xplot_ToolStripStatus_filename_eye.ToolTipText = "Click to Show/Hide File Name Path"
        '
        'ToolStripStatusLabel_chart2_filename
        '
        Me.ToolStripStatusLabel_chart2_filename.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_chart2_filename.Name = "ToolStripStatusLabel_chart2_filename"
        Me.ToolStripStatusLabel_chart2_filename.Size = New System.Drawing.Size(73, 20)
        Me.ToolStripStatusLabel_chart2_filename.Text = "File Name : "
        Me.ToolStripStatusLabel_chart2_filename.Visible = False
        '
        'ToolStripStatus_Xplot_grid_on_off
        '
        Me.ToolStripStatus_Xplot_grid_on_off.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatus_Xplot_grid_on_off.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem, Me.ColourToolStripMenuItem, Me.GridLineStyleToolStripMenuItem, Me.GridsToolStripMenuItem})
        Me.ToolStripStatus_Xplot_grid_on_off.Name = "ToolStripStatus_Xplot_grid_on_off"
        Me.ToolStripStatus_Xplot_grid_on_off.Size = New System.Drawing.Size(92, 23)
        Me.ToolStripStatus_Xplot_grid_on_off.Text = "Chart Setting"
        '
        'FontToolStripMenuItem
        '
        Me.FontToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AxesTickLabelFont, Me.AxesTitleFont, Me.ChartTitleFont})
        Me.FontToolStripMenuItem.Name = "FontToolStripMenuItem"
        Me.FontToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.FontToolStripMenuItem.Text = "Font"
        '
        'AxesTickLabelFont
        '
        Me.AxesTickLabelFont.Name = "AxesTickLabelFont"
        Me.AxesTickLabelFont.Size = New System.Drawing.Size(129, 22)
        Me.AxesTickLabelFont.Text = "Tick Label"
        '
        'AxesTitleFont
        '
        Me.AxesTitleFont.Name = "AxesTitleFont"
        Me.AxesTitleFont.Size = New System.Drawing.Size(129, 22)
        Me.AxesTitleFont.Text = "Axes Title"
        '
        'ChartTitleFont
        '
        Me.ChartTitleFont.Enabled = False
        Me.ChartTitleFont.Name = "ChartTitleFont"
        Me.ChartTitleFont.Size = New System.Drawing.Size(129, 22)
        Me.ChartTitleFont.Text = "Chart Title"
        '
        'ColourToolStripMenuItem
        '
        Me.ColourToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Colour_GridYToolStripMenuItem, Me.Colour_GridXToolStripMenuItem, Me.Colour_GridsXYToolStripMenuItem, Me.Colour_AxisYToolStripMenuItem, Me.Colour_AxisXToolStripMenuItem, Me.Colour_AxesXYToolStripMenuItem, Me.Colour_ChartTitleToolStripMenuItem})
        Me.ColourToolStripMenuItem.Name = "ColourToolStripMenuItem"
        Me.ColourToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ColourToolStripMenuItem.Text = "Colour"
        '
        'Colour_GridYToolStripMenuItem
        '
        Me.Colour_GridYToolStripMenuItem.Enabled = False
        Me.Colour_GridYToolStripMenuItem.Name = "Colour_GridYToolStripMenuItem"
        Me.Colour_GridYToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_GridYToolStripMenuItem.Text = "Grid Y"
        '
        'Colour_GridXToolStripMenuItem
        '
        Me.Colour_GridXToolStripMenuItem.Enabled = False
        Me.Colour_GridXToolStripMenuItem.Name = "Colour_GridXToolStripMenuItem"
        Me.Colour_GridXToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_GridXToolStripMenuItem.Text = "Grid X"
        '
        'Colour_GridsXYToolStripMenuItem
        '
        Me.Colour_GridsXYToolStripMenuItem.Enabled = False
        Me.Colour_GridsXYToolStripMenuItem.Name = "Colour_GridsXYToolStripMenuItem"
        Me.Colour_GridsXYToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_GridsXYToolStripMenuItem.Text = "Grids XY"
        '
        'Colour_AxisYToolStripMenuItem
        '
        Me.Colour_AxisYToolStripMenuItem.Name = "Colour_AxisYToolStripMenuItem"
        Me.Colour_AxisYToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_AxisYToolStripMenuItem.Text = "Axis-Y"
        '
        'Colour_AxisXToolStripMenuItem
        '
        Me.Colour_AxisXToolStripMenuItem.Name = "Colour_AxisXToolStripMenuItem"
        Me.Colour_AxisXToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_AxisXToolStripMenuItem.Text = "Axis-X"
        '
        'Colour_AxesXYToolStripMenuItem
        '
        Me.Colour_AxesXYToolStripMenuItem.Name = "Colour_AxesXYToolStripMenuItem"
        Me.Colour_AxesXYToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_AxesXYToolStripMenuItem.Text = "Axes XY"
        '
        'Colour_ChartTitleToolStripMenuItem
        '
        Me.Colour_ChartTitleToolStripMenuItem.Enabled = False
        Me.Colour_ChartTitleToolStripMenuItem.Name = "Colour_ChartTitleToolStripMenuItem"
        Me.Colour_ChartTitleToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.Colour_ChartTitleToolStripMenuItem.Text = "Chart Title"
        '
        'GridLineStyleToolStripMenuItem
        '
        Me.GridLineStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Solid_LS_TSMI, Me.Dash_LS_TSMI, Me.Dashdot_LS_TSMI, Me.Dashdotdot_LS_TSMI, Me.Dot_LS_TSMI})
        Me.GridLineStyleToolStripMenuItem.Enabled = False
        Me.GridLineStyleToolStripMenuItem.Name = "GridLineStyleToolStripMenuItem"
        Me.GridLineStyleToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.GridLineStyleToolStripMenuItem.Text = "Grid Line Style"
        '
        'Solid_LS_TSMI
        '
        Me.Solid_LS_TSMI.Name = "Solid_LS_TSMI"
        Me.Solid_LS_TSMI.Size = New System.Drawing.Size(136, 22)
        Me.Solid_LS_TSMI.Text = "Solid"
        '
        'Dash_LS_TSMI
        '
        Me.Dash_LS_TSMI.Name = "Dash_LS_TSMI"
        Me.Dash_LS_TSMI.Size = New System.Drawing.Size(136, 22)
        Me.Dash_LS_TSMI.Text = "Dash"
        '
        'Dashdot_LS_TSMI
        '
        Me.Dashdot_LS_TSMI.Name = "Dashdot_LS_TSMI"
        Me.Dashdot_LS_TSMI.Size = New System.Drawing.Size(136, 22)
        Me.Dashdot_LS_TSMI.Text = "Dashdot"
        '
        'Dashdotdot_LS_TSMI
        '
        Me.Dashdotdot_LS_TSMI.Name = "Dashdotdot_LS_TSMI"
        Me.Dashdotdot_LS_TSMI.Size = New System.Drawing.Size(136, 22)
        Me.Dashdotdot_LS_TSMI.Text = "Dashdotdot"
        '
        'Dot_LS_TSMI
        '
        Me.Dot_LS_TSMI.Name = "Dot_LS_TSMI"
        Me.Dot_LS_TSMI.Size = New System.Drawing.Size(136, 22)
        Me.Dot_LS_TSMI.Text = "Dot"
        '
        'GridsToolStripMenuItem
        '
        Me.GridsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Grid_YToolStripMenuItem, Me.Grid_XToolStripMenuItem, Me.Grids_XYToolStripMenuItem})
        Me.GridsToolStripMenuItem.Name = "GridsToolStripMenuItem"
        Me.GridsToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.GridsToolStripMenuItem.Text = "Grids On/Off"
        '
        'Grid_YToolStripMenuItem
        '
        Me.Grid_YToolStripMenuItem.Name = "Grid_YToolStripMenuItem"
        Me.Grid_YToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.Grid_YToolStripMenuItem.Text = "Y"
        '
        'Grid_XToolStripMenuItem
        '
        Me.Grid_XToolStripMenuItem.Name = "Grid_XToolStripMenuItem"
        Me.Grid_XToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.Grid_XToolStripMenuItem.Text = "X"
        '
        'Grids_XYToolStripMenuItem
        '
        Me.Grids_XYToolStripMenuItem.Name = "Grids_XYToolStripMenuItem"
        Me.Grids_XYToolStripMenuItem.Size = New System.Drawing.Size(88, 22)
        Me.Grids_XYToolStripMenuItem.Text = "XY"
        '
        'ToolStripSplitButton_PolyPoint
        '
        Me.ToolStripSplitButton_PolyPoint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton_PolyPoint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddedPolygonToolStripMenuItem, Me.DrawnPolygonToolStripMenuItem, Me.OutsidePointsToolStripMenuItem, Me.SelectedPointsToolStripMenuItem})
        Me.ToolStripSplitButton_PolyPoint.Image = CType(resources.GetObject("ToolStripSplitButton_PolyPoint.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton_PolyPoint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton_PolyPoint.Name = "ToolStripSplitButton_PolyPoint"
        Me.ToolStripSplitButton_PolyPoint.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripSplitButton_PolyPoint.Text = "Polygon/Point"
        '
        'AddedPolygonToolStripMenuItem
        '
        Me.AddedPolygonToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AP_Size, Me.AP_Type, Me.AP_Colour})
        Me.AddedPolygonToolStripMenuItem.Enabled = False
        Me.AddedPolygonToolStripMenuItem.Name = "AddedPolygonToolStripMenuItem"
        Me.AddedPolygonToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.AddedPolygonToolStripMenuItem.Text = "Added Polygon"
        '
        'AP_Size
        '
        Me.AP_Size.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AP_Size_plus, Me.AP_Size_minus})
        Me.AP_Size.Name = "AP_Size"
        Me.AP_Size.Size = New System.Drawing.Size(110, 22)
        Me.AP_Size.Text = "Size"
        '
        'AP_Size_plus
        '
        Me.AP_Size_plus.Name = "AP_Size_plus"
        Me.AP_Size_plus.Size = New System.Drawing.Size(82, 22)
        Me.AP_Size_plus.Text = "+"
        '
        'AP_Size_minus
        '
        Me.AP_Size_minus.Name = "AP_Size_minus"
        Me.AP_Size_minus.Size = New System.Drawing.Size(82, 22)
        Me.AP_Size_minus.Text = "-"
        '
        'AP_Type
        '
        Me.AP_Type.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AP_Type_Solid, Me.AP_Type_Dash, Me.AP_Type_Dashdot, Me.AP_Type_Dashdotdot, Me.AP_Type_Dot})
        Me.AP_Type.Name = "AP_Type"
        Me.AP_Type.Size = New System.Drawing.Size(110, 22)
        Me.AP_Type.Text = "Type"
        '
        'AP_Type_Solid
        '
        Me.AP_Type_Solid.Name = "AP_Type_Solid"
        Me.AP_Type_Solid.Size = New System.Drawing.Size(136, 22)
        Me.AP_Type_Solid.Text = "Solid"
        '
        'AP_Type_Dash
        '
        Me.AP_Type_Dash.Name = "AP_Type_Dash"
        Me.AP_Type_Dash.Size = New System.Drawing.Size(136, 22)
        Me.AP_Type_Dash.Text = "Dash"
        '
        'AP_Type_Dashdot
        '
        Me.AP_Type_Dashdot.Name = "AP_Type_Dashdot"
        Me.AP_Type_Dashdot.Size = New System.Drawing.Size(136, 22)
        Me.AP_Type_Dashdot.Text = "Dashdot"
        '
        'AP_Type_Dashdotdot
        '
        Me.AP_Type_Dashdotdot.Name = "AP_Type_Dashdotdot"
        Me.AP_Type_Dashdotdot.Size = New System.Drawing.Size(136, 22)
        Me.AP_Type_Dashdotdot.Text = "Dashdotdot"
        '
        'AP_Type_Dot
        '
        Me.AP_Type_Dot.Name = "AP_Type_Dot"
        Me.AP_Type_Dot.Size = New System.Drawing.Size(136, 22)
        Me.AP_Type_Dot.Text = "Dot"
        '
        'AP_Colour
        '
        Me.AP_Colour.Name = "AP_Colour"
        Me.AP_Colour.Size = New System.Drawing.Size(110, 22)
        Me.AP_Colour.Text = "Colour"
        '
        'DrawnPolygonToolStripMenuItem
        '
        Me.DrawnPolygonToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DP_Size, Me.DP_Type, Me.DP_Colour})
        Me.DrawnPolygonToolStripMenuItem.Enabled = False
        Me.DrawnPolygonToolStripMenuItem.Name = "DrawnPolygonToolStripMenuItem"
        Me.DrawnPolygonToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DrawnPolygonToolStripMenuItem.Text = "Drawn Polygon"
        '
        'DP_Size
        '
        Me.DP_Size.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DP_Size_plus, Me.DP_Size_minus})
        Me.DP_Size.Name = "DP_Size"
        Me.DP_Size.Size = New System.Drawing.Size(110, 22)
        Me.DP_Size.Text = "Size"
        '
        'DP_Size_plus
        '
        Me.DP_Size_plus.Name = "DP_Size_plus"
        Me.DP_Size_plus.Size = New System.Drawing.Size(82, 22)
        Me.DP_Size_plus.Text = "+"
        '
        'DP_Size_minus
        '
        Me.DP_Size_minus.Name = "DP_Size_minus"
        Me.DP_Size_minus.Size = New System.Drawing.Size(82, 22)
        Me.DP_Size_minus.Text = "-"
        '
        'DP_Type
        '
        Me.DP_Type.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DP_Type_Solid, Me.DP_Type_Dash, Me.DP_Type_Dashdot, Me.DP_Type_Dashdotdot, Me.DP_Type_Dot})
        Me.DP_Type.Name = "DP_Type"
        Me.DP_Type.Size = New System.Drawing.Size(110, 22)
        Me.DP_Type.Text = "Type"
        '
        'DP_Type_Solid
        '
        Me.DP_Type_Solid.Name = "DP_Type_Solid"
        Me.DP_Type_Solid.Size = New System.Drawing.Size(136, 22)
        Me.DP_Type_Solid.Text = "Solid"
        '
        'DP_Type_Dash
        '
        Me.DP_Type_Dash.Name = "DP_Type_Dash"
        Me.DP_Type_Dash.Size = New System.Drawing.Size(136, 22)
        Me.DP_Type_Dash.Text = "Dash"
        '
        'DP_Type_Dashdot
        '
        Me.DP_Type_Dashdot.Name = "DP_Type_Dashdot"
        Me.DP_Type_Dashdot.Size = New System.Drawing.Size(136, 22)
        Me.DP_Type_Dashdot.Text = "Dashdot"
        '
        'DP_Type_Dashdotdot
        '
        Me.DP_Type_Dashdotdot.Name = "DP_Type_Dashdotdot"
        Me.DP_Type_Dashdotdot.Size = New System.Drawing.Size(136, 22)
        Me.DP_Type_Dashdotdot.Text = "Dashdotdot"
        '
        'DP_Type_Dot
        '
        Me.DP_Type_Dot.Name = "DP_Type_Dot"
        Me.DP_Type_Dot.Size = New System.Drawing.Size(136, 22)
        Me.DP_Type_Dot.Text = "Dot"
        '
        'DP_Colour
        '
        Me.DP_Colour.Name = "DP_Colour"
        Me.DP_Colour.Size = New System.Drawing.Size(110, 22)
        Me.DP_Colour.Text = "Colour"
        '
        'OutsidePointsToolStripMenuItem
        '
        Me.OutsidePointsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OP_Size, Me.OP_Type, Me.OP_Colour})
        Me.OutsidePointsToolStripMenuItem.Name = "OutsidePointsToolStripMenuItem"
        Me.OutsidePointsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OutsidePointsToolStripMenuItem.Text = "Outside Points"
        '
        'OP_Size
        '
        Me.OP_Size.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OP_Size_plus, Me.OP_Size_minus})
        Me.OP_Size.Name = "OP_Size"
        Me.OP_Size.Size = New System.Drawing.Size(110, 22)
        Me.OP_Size.Text = "Size"
        '
        'OP_Size_plus
        '
        Me.OP_Size_plus.Name = "OP_Size_plus"
        Me.OP_Size_plus.Size = New System.Drawing.Size(82, 22)
        Me.OP_Size_plus.Text = "+"
        '
        'OP_Size_minus
        '
        Me.OP_Size_minus.Name = "OP_Size_minus"
        Me.OP_Size_minus.Size = New System.Drawing.Size(82, 22)
        Me.OP_Size_minus.Text = "-"
        '
        'OP_Type
        '
        Me.OP_Type.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OP_Type_Square, Me.OP_Type_Circle, Me.OP_Type_Diamond, Me.OP_Type_Triangle, Me.OP_Type_Cross})
        Me.OP_Type.Name = "OP_Type"
        Me.OP_Type.Size = New System.Drawing.Size(110, 22)
        Me.OP_Type.Text = "Type"
        '
        'OP_Type_Square
        '
        Me.OP_Type_Square.Name = "OP_Type_Square"
        Me.OP_Type_Square.Size = New System.Drawing.Size(123, 22)
        Me.OP_Type_Square.Text = "Square"
        '
        'OP_Type_Circle
        '
        Me.OP_Type_Circle.Name = "OP_Type_Circle"
        Me.OP_Type_Circle.Size = New System.Drawing.Size(123, 22)
        Me.OP_Type_Circle.Text = "Circle"
        '
        'OP_Type_Diamond
        '
        Me.OP_Type_Diamond.Name = "OP_Type_Diamond"
        Me.OP_Type_Diamond.Size = New System.Drawing.Size(123, 22)
        Me.OP_Type_Diamond.Text = "Diamond"
        '
        'OP_Type_Triangle
        '
        Me.OP_Type_Triangle.Name = "OP_Type_Triangle"
        Me.OP_Type_Triangle.Size = New System.Drawing.Size(123, 22)
        Me.OP_Type_Triangle.Text = "Traingle"
        '
        'OP_Type_Cross
        '
        Me.OP_Type_Cross.Name = "OP_Type_Cross"
        Me.OP_Type_Cross.Size = New System.Drawing.Size(123, 22)
        Me.OP_Type_Cross.Text = "Cross"
        '
        'OP_Colour
        '
        Me.OP_Colour.Name = "OP_Colour"
        Me.OP_Colour.Size = New System.Drawing.Size(110, 22)
        Me.OP_Colour.Text = "Colour"
        '
        'SelectedPointsToolStripMenuItem
        '
        Me.SelectedPointsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SP_Size, Me.SP_Type, Me.SP_Colour})
        Me.SelectedPointsToolStripMenuItem.Enabled = False
        Me.SelectedPointsToolStripMenuItem.Name = "SelectedPointsToolStripMenuItem"
        Me.SelectedPointsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SelectedPointsToolStripMenuItem.Text = "Selected Points"
        '
        'SP_Size
        '
        Me.SP_Size.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SP_Size_plus, Me.SP_Size_minus})
        Me.SP_Size.Name = "SP_Size"
        Me.SP_Size.Size = New System.Drawing.Size(110, 22)
        Me.SP_Size.Text = "Size"
        '
        'SP_Size_plus
        '
        Me.SP_Size_plus.Name = "SP_Size_plus"
        Me.SP_Size_plus.Size = New System.Drawing.Size(82, 22)
        Me.SP_Size_plus.Text = "+"
        '
        'SP_Size_minus
        '
        Me.SP_Size_minus.Name = "SP_Size_minus"
        Me.SP_Size_minus.Size = New System.Drawing.Size(82, 22)
        Me.SP_Size_minus.Text = "-"
        '
        'SP_Type
        '
        Me.SP_Type.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SP_Type_Square, Me.SP_Type_Circle, Me.SP_Type_Diamond, Me.SP_Type_Triangle, Me.SP_Type_Cross})
        Me.SP_Type.Name = "SP_Type"
        Me.SP_Type.Size = New System.Drawing.Size(110, 22)
        Me.SP_Type.Text = "Type"
        '
        'SP_Type_Square
        '
        Me.SP_Type_Square.Name = "SP_Type_Square"
        Me.SP_Type_Square.Size = New System.Drawing.Size(123, 22)
        Me.SP_Type_Square.Text = "Square"
        '
        'SP_Type_Circle
        '
        Me.SP_Type_Circle.Name = "SP_Type_Circle"
        Me.SP_Type_Circle.Size = New System.Drawing.Size(123, 22)
        Me.SP_Type_Circle.Text = "Circle"
        '
        'SP_Type_Diamond
        '
        Me.SP_Type_Diamond.Name = "SP_Type_Diamond"
        Me.SP_Type_Diamond.Size = New System.Drawing.Size(123, 22)
        Me.SP_Type_Diamond.Text = "Diamond"
        '
        'SP_Type_Triangle
        '
        Me.SP_Type_Triangle.Name = "SP_Type_Triangle"
        Me.SP_Type_Triangle.Size = New System.Drawing.Size(123, 22)
        Me.SP_Type_Triangle.Text = "Traingle"
        '
        'SP_Type_Cross
        '
        Me.SP_Type_Cross.Name = "SP_Type_Cross"
        Me.SP_Type_Cross.Size = New System.Drawing.Size(123, 22)
        Me.SP_Type_Cross.Text = "Cross"
        '
        'SP_Colour
        '
        Me.SP_Colour.Name = "SP_Colour"
        Me.SP_Colour.Size = New System.Drawing.Size(110, 22)
        Me.SP_Colour.Text = "Colour"
        '
        'chart2_ToolStripStatus_area
        '
        Me.chart2_ToolStripStatus_area.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.chart2_ToolStripStatus_area.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chart2_ToolStripStatus_area.Name = "chart2_ToolStripStatus_area"
        Me.chart2_ToolStripStatus_area.Size = New System.Drawing.Size(49, 20)
        Me.chart2_ToolStripStatus_area.Text = "Area = "
        Me.chart2_ToolStripStatus_area.Visible = False
        '
        'chart2_ToolStripStatus_Pros_area
        '
        Me.chart2_ToolStripStatus_Pros_area.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.chart2_ToolStripStatus_Pros_area.Name = "chart2_ToolStripStatus_Pros_area"
        Me.chart2_ToolStripStatus_Pros_area.Size = New System.Drawing.Size(131, 20)
        Me.chart2_ToolStripStatus_Pros_area.Text = "Added Polygon Area ="
        Me.chart2_ToolStripStatus_Pros_area.Visible = False
        '
        'chart2_ToolStripStatus_X
        '
        Me.chart2_ToolStripStatus_X.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.chart2_ToolStripStatus_X.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chart2_ToolStripStatus_X.ForeColor = System.Drawing.Color.Black
        Me.chart2_ToolStripStatus_X.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chart2_ToolStripStatus_X.Name = "chart2_ToolStripStatus_X"
        Me.chart2_ToolStripStatus_X.Size = New System.Drawing.Size(26, 20)
        Me.chart2_ToolStripStatus_X.Text = "X="
        '
        'chart2_ToolStripStatus_Y
        '
        Me.chart2_ToolStripStatus_Y.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.chart2_ToolStripStatus_Y.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chart2_ToolStripStatus_Y.ForeColor = System.Drawing.Color.Black
        Me.chart2_ToolStripStatus_Y.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chart2_ToolStripStatus_Y.Name = "chart2_ToolStripStatus_Y"
        Me.chart2_ToolStripStatus_Y.Size = New System.Drawing.Size(26, 20)
        Me.chart2_ToolStripStatus_Y.Text = "Y="
        '
        'CheckBox_chart2_legend
        '
        Me.CheckBox_chart2_legend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_chart2_legend.AutoSize = True
        Me.CheckBox_chart2_legend.BackColor = System.Drawing.Color.Black
        Me.CheckBox_chart2_legend.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.CheckBox_chart2_legend.Location = New System.Drawing.Point(21, 686)
        Me.CheckBox_chart2_legend.Name = "CheckBox_chart2_legend"
        Me.CheckBox_chart2_legend.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_chart2_legend.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.CheckBox_chart2_legend, "Show/Hide Legend")
        Me.CheckBox_chart2_legend.UseVisualStyleBackColor = False
        Me.CheckBox_chart2_legend.Visible = False
        '
        'DGV_chart2_draw_polygon
        '
        Me.DGV_chart2_draw_polygon.AllowUserToDeleteRows = False
        Me.DGV_chart2_draw_polygon.BackgroundColor = System.Drawing.Color.Black
        Me.DGV_chart2_draw_polygon.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DGV_chart2_draw_polygon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_chart2_draw_polygon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.x_pick, Me.y_pick})
        Me.DGV_chart2_draw_polygon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_chart2_draw_polygon.Location = New System.Drawing.Point(0, 0)
        Me.DGV_chart2_draw_polygon.Name = "DGV_chart2_draw_polygon"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_chart2_draw_polygon.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_chart2_draw_polygon.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_chart2_draw_polygon.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_chart2_draw_polygon.Size = New System.Drawing.Size(207, 727)
        Me.DGV_chart2_draw_polygon.TabIndex = 14
        '
        'x_pick
        '
        Me.x_pick.HeaderText = "x_pick"
        Me.x_pick.Name = "x_pick"
        '
        'y_pick
        '
        Me.y_pick.HeaderText = "y_pick"
        Me.y_pick.Name = "y_pick"
        '
        'Main_SplitContainer_Xplot
        '
        Me.Main_SplitContainer_Xplot.BackColor = System.Drawing.Color.DodgerBlue
        Me.Main_SplitContainer_Xplot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main_SplitContainer_Xplot.Location = New System.Drawing.Point(0, 35)
        Me.Main_SplitContainer_Xplot.Name = "Main_SplitContainer_Xplot"
        '
        'Main_SplitContainer_Xplot.Panel1
        '
        Me.Main_SplitContainer_Xplot.Panel1.Controls.Add(Me.CheckBox_chart2_legend)
        Me.Main_SplitContainer_Xplot.Panel1.Controls.Add(Me.Chart2)
        '
        'Main_SplitContainer_Xplot.Panel2
        '
        Me.Main_SplitContainer_Xplot.Panel2.Controls.Add(Me.DGV_chart2_draw_polygon)
        Me.Main_SplitContainer_Xplot.Size = New System.Drawing.Size(1045, 727)
        Me.Main_SplitContainer_Xplot.SplitterDistance = 834
        Me.Main_SplitContainer_Xplot.TabIndex = 15
        '
        'Form2_xplot2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1045, 787)
        Me.Controls.Add(Me.Main_SplitContainer_Xplot)
        Me.Controls.Add(Me.tb_chart2_title)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2_xplot2"
        Me.Text = "Xplot"
        Me.Panel1.ResumeLayout(False)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DGV_chart2_draw_polygon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main_SplitContainer_Xplot.Panel1.ResumeLayout(False)
        Me.Main_SplitContainer_Xplot.Panel1.PerformLayout()
        Me.Main_SplitContainer_Xplot.Panel2.ResumeLayout(False)
        CType(Me.Main_SplitContainer_Xplot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main_SplitContainer_Xplot.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

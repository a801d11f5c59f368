<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiChart_3X1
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
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine4 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine5 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim StripLine6 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultiChart_3X1))
        Me.SplitContainer_Home = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer_Home_Panel1_TLP = New System.Windows.Forms.TableLayoutPanel()
        Me.C1_Panel = New System.Windows.Forms.Panel()
        Me.lbl_select_chart = New System.Windows.Forms.Label()
        Me.cb_select_chart = New System.Windows.Forms.ComboBox()
        Me.C2_Panel = New System.Windows.Forms.Panel()
        Me.lbl_select_curve1 = New System.Windows.Forms.Label()
        Me.cb_select_curve1 = New System.Windows.Forms.ComboBox()
        Me.C3_Panel = New System.Windows.Forms.Panel()
        Me.lbl_select_curve2 = New System.Windows.Forms.Label()
        Me.cb_select_curve2 = New System.Windows.Forms.ComboBox()
        Me.C4_Panel = New System.Windows.Forms.Panel()
        Me.lbl_select_curve3 = New System.Windows.Forms.Label()
        Me.cb_select_curve3 = New System.Windows.Forms.ComboBox()
        Me.btn_plot_curves_to_chart = New System.Windows.Forms.Button()
        Me.C5_Panel = New System.Windows.Forms.Panel()
        Me.btn_multi_chart_annotation_transparent_back_colour = New System.Windows.Forms.Button()
        Me.btn_multi_chart_annotation_back_colour = New System.Windows.Forms.Button()
        Me.btn_multi_chart_annotation_fore_colour = New System.Windows.Forms.Button()
        Me.btn_multi_chart_annotation_font = New System.Windows.Forms.Button()
        Me.btn_multi_chart_delete_annotation = New System.Windows.Forms.Button()
        Me.btn_multi_chart_add_annotation = New System.Windows.Forms.Button()
        Me.SplitContainer_Home_Panel2_TLP = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Contains_Chart_R1 = New System.Windows.Forms.Panel()
        Me.Multi_Chart_R1C1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel_Contains_Chart_R2 = New System.Windows.Forms.Panel()
        Me.Multi_Chart_R2C1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel_Contains_Chart_R3 = New System.Windows.Forms.Panel()
        Me.Multi_Chart_R3C1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CMS_Multichart = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SplitContainer_Home, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_Home.Panel1.SuspendLayout()
        Me.SplitContainer_Home.Panel2.SuspendLayout()
        Me.SplitContainer_Home.SuspendLayout()
        Me.SplitContainer_Home_Panel1_TLP.SuspendLayout()
        Me.C1_Panel.SuspendLayout()
        Me.C2_Panel.SuspendLayout()
        Me.C3_Panel.SuspendLayout()
        Me.C4_Panel.SuspendLayout()
        Me.C5_Panel.SuspendLayout()
        Me.SplitContainer_Home_Panel2_TLP.SuspendLayout()
        Me.Panel_Contains_Chart_R1.SuspendLayout()
        CType(Me.Multi_Chart_R1C1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Contains_Chart_R2.SuspendLayout()
        CType(Me.Multi_Chart_R2C1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Contains_Chart_R3.SuspendLayout()
        CType(Me.Multi_Chart_R3C1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Multichart.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer_Home
        '
        Me.SplitContainer_Home.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_Home.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer_Home.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_Home.Name = "SplitContainer_Home"
        Me.SplitContainer_Home.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_Home.Panel1
        '
        Me.SplitContainer_Home.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer_Home.Panel1.Controls.Add(Me.SplitContainer_Home_Panel1_TLP)
        '
        'SplitContainer_Home.Panel2
        '
        Me.SplitContainer_Home.Panel2.Controls.Add(Me.SplitContainer_Home_Panel2_TLP)
        Me.SplitContainer_Home.Size = New System.Drawing.Size(981, 704)
        Me.SplitContainer_Home.SplitterDistance = 56
        Me.SplitContainer_Home.TabIndex = 0
        '
        'SplitContainer_Home_Panel1_TLP
        '
        Me.SplitContainer_Home_Panel1_TLP.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.SplitContainer_Home_Panel1_TLP.ColumnCount = 6
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.SplitContainer_Home_Panel1_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 268.0!))
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.C1_Panel, 0, 0)
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.C2_Panel, 1, 0)
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.C3_Panel, 2, 0)
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.C4_Panel, 3, 0)
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.btn_plot_curves_to_chart, 4, 0)
        Me.SplitContainer_Home_Panel1_TLP.Controls.Add(Me.C5_Panel, 5, 0)
        Me.SplitContainer_Home_Panel1_TLP.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainer_Home_Panel1_TLP.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_Home_Panel1_TLP.Name = "SplitContainer_Home_Panel1_TLP"
        Me.SplitContainer_Home_Panel1_TLP.RowCount = 1
        Me.SplitContainer_Home_Panel1_TLP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SplitContainer_Home_Panel1_TLP.Size = New System.Drawing.Size(978, 56)
        Me.SplitContainer_Home_Panel1_TLP.TabIndex = 2
        '
        'C1_Panel
        '
        Me.C1_Panel.Controls.Add(Me.lbl_select_chart)
        Me.C1_Panel.Controls.Add(Me.cb_select_chart)
        Me.C1_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1_Panel.Location = New System.Drawing.Point(4, 4)
        Me.C1_Panel.Name = "C1_Panel"
        Me.C1_Panel.Size = New System.Drawing.Size(94, 48)
        Me.C1_Panel.TabIndex = 0
        '
        'lbl_select_chart
        '
        Me.lbl_select_chart.AutoSize = True
        Me.lbl_select_chart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_select_chart.Location = New System.Drawing.Point(2, 3)
        Me.lbl_select_chart.Name = "lbl_select_chart"
        Me.lbl_select_chart.Size = New System.Drawing.Size(80, 16)
        Me.lbl_select_chart.TabIndex = 1
        Me.lbl_select_chart.Text = "Select Chart"
        '
        'cb_select_chart
        '
        Me.cb_select_chart.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cb_select_chart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_select_chart.FormattingEnabled = True
        Me.cb_select_chart.Items.AddRange(New Object() {"TOP", "MIDDLE", "BOTTOM"})
        Me.cb_select_chart.Location = New System.Drawing.Point(0, 27)
        Me.cb_select_chart.Name = "cb_select_chart"
        Me.cb_select_chart.Size = New System.Drawing.Size(94, 21)
        Me.cb_select_chart.TabIndex = 0
        '
        'C2_Panel
        '
        Me.C2_Panel.Controls.Add(Me.lbl_select_curve1)
        Me.C2_Panel.Controls.Add(Me.cb_select_curve1)
        Me.C2_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C2_Panel.Location = New System.Drawing.Point(105, 4)
        Me.C2_Panel.Name = "C2_Panel"
        Me.C2_Panel.Size = New System.Drawing.Size(179, 48)
        Me.C2_Panel.TabIndex = 4
        '
        'lbl_select_curve1
        '
        Me.lbl_select_curve1.AutoSize = True
        Me.lbl_select_curve1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_select_curve1.Location = New System.Drawing.Point(3, 3)
        Me.lbl_select_curve1.Name = "lbl_select_curve1"
        Me.lbl_select_curve1.Size = New System.Drawing.Size(94, 16)
        Me.lbl_select_curve1.TabIndex = 3
        Me.lbl_select_curve1.Text = "Select Curve 1"
        '
        'cb_select_curve1
        '
        Me.cb_select_curve1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cb_select_curve1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_select_curve1.FormattingEnabled = True
        Me.cb_select_curve1.Location = New System.Drawing.Point(0, 27)
        Me.cb_select_curve1.Name = "cb_select_curve1"
        Me.cb_select_curve1.Size = New System.Drawing.Size(179, 21)
        Me.cb_select_curve1.TabIndex = 2
        '
        'C3_Panel
        '
        Me.C3_Panel.Controls.Add(Me.lbl_select_curve2)
        Me.C3_Panel.Controls.Add(Me.cb_select_curve2)
        Me.C3_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C3_Panel.Location = New System.Drawing.Point(291, 4)
        Me.C3_Panel.Name = "C3_Panel"
        Me.C3_Panel.Size = New System.Drawing.Size(179, 48)
        Me.C3_Panel.TabIndex = 5
        '
        'lbl_select_curve2
        '
        Me.lbl_select_curve2.AutoSize = True
        Me.lbl_select_curve2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_select_curve2.Location = New System.Drawing.Point(2, 3)
        Me.lbl_select_curve2.Name = "lbl_select_curve2"
        Me.lbl_select_curve2.Size = New System.Drawing.Size(94, 16)
        Me.lbl_select_curve2.TabIndex = 5
        Me.lbl_select_curve2.Text = "Select Curve 2"
        '
        'cb_select_curve2
        '
        Me.cb_select_curve2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cb_select_curve2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_select_curve2.FormattingEnabled = True
        Me.cb_select_curve2.Location = New System.Drawing.Point(0, 27)
        Me.cb_select_curve2.Name = "cb_select_curve2"
        Me.cb_select_curve2.Size = New System.Drawing.Size(179, 21)
        Me.cb_select_curve2.TabIndex = 4
        '
        'C4_Panel
        '
        Me.C4_Panel.Controls.Add(Me.lbl_select_curve3)
        Me.C4_Panel.Controls.Add(Me.cb_select_curve3)
        Me.C4_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C4_Panel.Location = New System.Drawing.Point(477, 4)
        Me.C4_Panel.Name = "C4_Panel"
        Me.C4_Panel.Size = New System.Drawing.Size(179, 48)
        Me.C4_Panel.TabIndex = 6
        '
        'lbl_select_curve3
        '
        Me.lbl_select_curve3.AutoSize = True
        Me.lbl_select_curve3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_select_curve3.Location = New System.Drawing.Point(2, 3)
        Me.lbl_select_curve3.Name = "lbl_select_curve3"
        Me.lbl_select_curve3.Size = New System.Drawing.Size(94, 16)
        Me.lbl_select_curve3.TabIndex = 5
        Me.lbl_select_curve3.Text = "Select Curve 3"
        '
        'cb_select_curve3
        '
        Me.cb_select_curve3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cb_select_curve3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_select_curve3.FormattingEnabled = True
        Me.cb_select_curve3.Location = New System.Drawing.Point(0, 27)
        Me.cb_select_curve3.Name = "cb_select_curve3"
        Me.cb_select_curve3.Size = New System.Drawing.Size(179, 21)
        Me.cb_select_curve3.TabIndex = 4
        '
        'btn_plot_curves_to_chart
        '
        Me.btn_plot_curves_to_chart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_plot_curves_to_chart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_plot_curves_to_chart.Location = New System.Drawing.Point(663, 4)
        Me.btn_plot_curves_to_chart.Name = "btn_plot_curves_to_chart"
        Me.btn_plot_curves_to_chart.Size = New System.Drawing.Size(54, 48)
        Me.btn_plot_curves_to_chart.TabIndex = 7
        Me.btn_plot_curves_to_chart.Text = "PLOT"
        Me.btn_plot_curves_to_chart.UseVisualStyleBackColor = True
        '
        'C5_Panel
        '
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_annotation_transparent_back_colour)
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_annotation_back_colour)
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_annotation_fore_colour)
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_annotation_font)
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_delete_annotation)
        Me.C5_Panel.Controls.Add(Me.btn_multi_chart_add_annotation)
        Me.C5_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C5_Panel.Location = New System.Drawing.Point(724, 4)
        Me.C5_Panel.Name = "C5_Panel"
        Me.C5_Panel.Size = New System.Drawing.Size(262, 48)
        Me.C5_Panel.TabIndex = 8
        '
        'btn_multi_chart_annotation_transparent_back_colour
        '
        Me.btn_multi_chart_annotation_transparent_back_colour.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_annotation_transparent_back_colour.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_annotation_transparent_back_colour.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_annotation_transparent_back_colour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_annotation_transparent_back_colour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_multi_chart_annotation_transparent_back_colour.ForeColor = System.Drawing.Color.Black
        Me.btn_multi_chart_annotation_transparent_back_colour.Location = New System.Drawing.Point(182, 25)
        Me.btn_multi_chart_annotation_transparent_back_colour.Name = "btn_multi_chart_annotation_transparent_back_colour"
        Me.btn_multi_chart_annotation_transparent_back_colour.Size = New System.Drawing.Size(32, 22)
        Me.btn_multi_chart_annotation_transparent_back_colour.TabIndex = 72
        Me.btn_multi_chart_annotation_transparent_back_colour.Text = "T"
        Me.btn_multi_chart_annotation_transparent_back_colour.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_multi_chart_annotation_transparent_back_colour.UseVisualStyleBackColor = True
        '
        'btn_multi_chart_annotation_back_colour
        '
        Me.btn_multi_chart_annotation_back_colour.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_annotation_back_colour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn_multi_chart_annotation_back_colour.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_annotation_back_colour.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_annotation_back_colour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_annotation_back_colour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_multi_chart_annotation_back_colour.Location = New System.Drawing.Point(146, 25)
        Me.btn_multi_chart_annotation_back_colour.Name = "btn_multi_chart_annotation_back_colour"
        Me.btn_multi_chart_annotation_back_colour.Size = New System.Drawing.Size(32, 22)
        Me.btn_multi_chart_annotation_back_colour.TabIndex = 71
        Me.btn_multi_chart_annotation_back_colour.Text = "C"
        Me.btn_multi_chart_annotation_back_colour.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_multi_chart_annotation_back_colour.UseVisualStyleBackColor = False
        '
        'btn_multi_chart_annotation_fore_colour
        '
        Me.btn_multi_chart_annotation_fore_colour.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_annotation_fore_colour.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_annotation_fore_colour.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_annotation_fore_colour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_annotation_fore_colour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_multi_chart_annotation_fore_colour.ForeColor = System.Drawing.Color.Red
        Me.btn_multi_chart_annotation_fore_colour.Location = New System.Drawing.Point(182, 0)
        Me.btn_multi_chart_annotation_fore_colour.Name = "btn_multi_chart_annotation_fore_colour"
        Me.btn_multi_chart_annotation_fore_colour.Size = New System.Drawing.Size(32, 22)
        Me.btn_multi_chart_annotation_fore_colour.TabIndex = 70
        Me.btn_multi_chart_annotation_fore_colour.Text = "C"
        Me.btn_multi_chart_annotation_fore_colour.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_multi_chart_annotation_fore_colour.UseVisualStyleBackColor = True
        '
        'btn_multi_chart_annotation_font
        '
        Me.btn_multi_chart_annotation_font.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_annotation_font.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_annotation_font.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_annotation_font.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_annotation_font.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_multi_chart_annotation_font.Location = New System.Drawing.Point(146, 0)
        Me.btn_multi_chart_annotation_font.Name = "btn_multi_chart_annotation_font"
        Me.btn_multi_chart_annotation_font.Size = New System.Drawing.Size(32, 22)
        Me.btn_multi_chart_annotation_font.TabIndex = 69
        Me.btn_multi_chart_annotation_font.Text = "F"
        Me.btn_multi_chart_annotation_font.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_multi_chart_annotation_font.UseVisualStyleBackColor = True
        '
        'btn_multi_chart_delete_annotation
        '
        Me.btn_multi_chart_delete_annotation.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_delete_annotation.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_delete_annotation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_delete_annotation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_delete_annotation.Location = New System.Drawing.Point(74, 0)
        Me.btn_multi_chart_delete_annotation.Name = "btn_multi_chart_delete_annotation"
        Me.btn_multi_chart_delete_annotation.Size = New System.Drawing.Size(69, 48)
        Me.btn_multi_chart_delete_annotation.TabIndex = 16
        Me.btn_multi_chart_delete_annotation.Text = "Delete Annotation"
        Me.btn_multi_chart_delete_annotation.UseVisualStyleBackColor = True
        '
        'btn_multi_chart_add_annotation
        '
        Me.btn_multi_chart_add_annotation.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btn_multi_chart_add_annotation.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.btn_multi_chart_add_annotation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DeepSkyBlue
        Me.btn_multi_chart_add_annotation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_multi_chart_add_annotation.Location = New System.Drawing.Point(2, 0)
        Me.btn_multi_chart_add_annotation.Name = "btn_multi_chart_add_annotation"
        Me.btn_multi_chart_add_annotation.Size = New System.Drawing.Size(69, 48)
        Me.btn_multi_chart_add_annotation.TabIndex = 15
        Me.btn_multi_chart_add_annotation.Text = "Add Annotation"
        Me.btn_multi_chart_add_annotation.UseVisualStyleBackColor = True
        '
        'SplitContainer_Home_Panel2_TLP
        '
        Me.SplitContainer_Home_Panel2_TLP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SplitContainer_Home_Panel2_TLP.ColumnCount = 1
        Me.SplitContainer_Home_Panel2_TLP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SplitContainer_Home_Panel2_TLP.Controls.Add(Me.Panel_Contains_Chart_R1, 0, 0)
        Me.SplitContainer_Home_Panel2_TLP.Controls.Add(Me.Panel_Contains_Chart_R2, 0, 1)
        Me.SplitContainer_Home_Panel2_TLP.Controls.Add(Me.Panel_Contains_Chart_R3, 0, 2)
        Me.SplitContainer_Home_Panel2_TLP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_Home_Panel2_TLP.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_Home_Panel2_TLP.Name = "SplitContainer_Home_Panel2_TLP"
        Me.SplitContainer_Home_Panel2_TLP.RowCount = 3
        Me.SplitContainer_Home_Panel2_TLP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SplitContainer_Home_Panel2_TLP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SplitContainer_Home_Panel2_TLP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SplitContainer_Home_Panel2_TLP.Size = New System.Drawing.Size(981, 644)
        Me.SplitContainer_Home_Panel2_TLP.TabIndex = 0
        '
        'Panel_Contains_Chart_R1
        '
        Me.Panel_Contains_Chart_R1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel_Contains_Chart_R1.Controls.Add(Me.Multi_Chart_R1C1)
        Me.Panel_Contains_Chart_R1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Contains_Chart_R1.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Contains_Chart_R1.Name = "Panel_Contains_Chart_R1"
        Me.Panel_Contains_Chart_R1.Size = New System.Drawing.Size(975, 208)
        Me.Panel_Contains_Chart_R1.TabIndex = 0
        '
        'Multi_Chart_R1C1
        '
        Me.Multi_Chart_R1C1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.Multi_Chart_R1C1.BackColor = System.Drawing.Color.Black
        ChartArea7.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea7.AxisX.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.ScaleView.Zoomable = False
        StripLine4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StripLine4.Text = "On-Structure1"
        ChartArea7.AxisX.StripLines.Add(StripLine4)
        ChartArea7.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea7.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea7.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.TitleForeColor = System.Drawing.Color.White
        ChartArea7.AxisY.LabelAutoFitMaxFontSize = 8
        ChartArea7.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea7.AxisY.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea7.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MaximumAutoSize = 50.0!
        ChartArea7.AxisY.ScaleView.Zoomable = False
        ChartArea7.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea7.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea7.AxisY2.LineColor = System.Drawing.Color.Transparent
        ChartArea7.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea7.BackColor = System.Drawing.Color.Black
        ChartArea7.BorderColor = System.Drawing.Color.MidnightBlue
        ChartArea7.CursorX.Interval = 1.0E-5R
        ChartArea7.CursorX.IsUserEnabled = True
        ChartArea7.CursorX.IsUserSelectionEnabled = True
        ChartArea7.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea7.CursorX.SelectionColor = System.Drawing.Color.Transparent
        ChartArea7.CursorY.Interval = 1.0E-5R
        ChartArea7.CursorY.IsUserEnabled = True
        ChartArea7.CursorY.IsUserSelectionEnabled = True
        ChartArea7.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea7.CursorY.SelectionColor = System.Drawing.Color.Transparent
        ChartArea7.Name = "ChartArea1"
        Me.Multi_Chart_R1C1.ChartAreas.Add(ChartArea7)
        Me.Multi_Chart_R1C1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Multi_Chart_R1C1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Multi_Chart_R1C1.Location = New System.Drawing.Point(0, 0)
        Me.Multi_Chart_R1C1.Name = "Multi_Chart_R1C1"
        Series7.BorderWidth = 3
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Color = System.Drawing.Color.Yellow
        Series7.IsVisibleInLegend = False
        Series7.Name = "Curve1"
        Series8.BorderWidth = 3
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Color = System.Drawing.Color.Lime
        Series8.IsVisibleInLegend = False
        Series8.Name = "Curve2"
        Series9.BorderWidth = 3
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Color = System.Drawing.Color.Cyan
        Series9.IsVisibleInLegend = False
        Series9.Name = "Curve3"
        Me.Multi_Chart_R1C1.Series.Add(Series7)
        Me.Multi_Chart_R1C1.Series.Add(Series8)
        Me.Multi_Chart_R1C1.Series.Add(Series9)
        Me.Multi_Chart_R1C1.Size = New System.Drawing.Size(975, 208)
        Me.Multi_Chart_R1C1.TabIndex = 5
        Me.Multi_Chart_R1C1.Text = "Chart2"
        '
        'Panel_Contains_Chart_R2
        '
        Me.Panel_Contains_Chart_R2.Controls.Add(Me.Multi_Chart_R2C1)
        Me.Panel_Contains_Chart_R2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Contains_Chart_R2.Location = New System.Drawing.Point(3, 217)
        Me.Panel_Contains_Chart_R2.Name = "Panel_Contains_Chart_R2"
        Me.Panel_Contains_Chart_R2.Size = New System.Drawing.Size(975, 208)
        Me.Panel_Contains_Chart_R2.TabIndex = 1
        '
        'Multi_Chart_R2C1
        '
        Me.Multi_Chart_R2C1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.Multi_Chart_R2C1.BackColor = System.Drawing.Color.Black
        ChartArea8.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea8.AxisX.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea8.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.ScaleView.Zoomable = False
        StripLine5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StripLine5.Text = "On-Structure1"
        ChartArea8.AxisX.StripLines.Add(StripLine5)
        ChartArea8.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea8.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea8.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX2.TitleForeColor = System.Drawing.Color.White
        ChartArea8.AxisY.LabelAutoFitMaxFontSize = 8
        ChartArea8.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea8.AxisY.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea8.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.MaximumAutoSize = 50.0!
        ChartArea8.AxisY.ScaleView.Zoomable = False
        ChartArea8.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea8.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea8.AxisY2.LineColor = System.Drawing.Color.Transparent
        ChartArea8.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea8.BackColor = System.Drawing.Color.Black
        ChartArea8.BorderColor = System.Drawing.Color.MidnightBlue
        ChartArea8.CursorX.Interval = 1.0E-5R
        ChartArea8.CursorX.IsUserEnabled = True
        ChartArea8.CursorX.IsUserSelectionEnabled = True
        ChartArea8.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea8.CursorX.SelectionColor = System.Drawing.Color.Transparent
        ChartArea8.CursorY.Interval = 1.0E-5R
        ChartArea8.CursorY.IsUserEnabled = True
        ChartArea8.CursorY.IsUserSelectionEnabled = True
        ChartArea8.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea8.CursorY.SelectionColor = System.Drawing.Color.Transparent
        ChartArea8.Name = "ChartArea1"
        Me.Multi_Chart_R2C1.ChartAreas.Add(ChartArea8)
        Me.Multi_Chart_R2C1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Multi_Chart_R2C1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Alignment = System.Drawing.StringAlignment.Center
        Legend4.BackColor = System.Drawing.Color.Black
        Legend4.BorderColor = System.Drawing.Color.Transparent
        Legend4.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend4.Enabled = False
        Legend4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend4.ForeColor = System.Drawing.Color.White
        Legend4.IsTextAutoFit = False
        Legend4.Name = "Legend1"
        Legend4.TitleBackColor = System.Drawing.Color.Black
        Legend4.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend4.TitleForeColor = System.Drawing.Color.White
        Me.Multi_Chart_R2C1.Legends.Add(Legend4)
        Me.Multi_Chart_R2C1.Location = New System.Drawing.Point(0, 0)
        Me.Multi_Chart_R2C1.Name = "Multi_Chart_R2C1"
        Series10.BorderWidth = 3
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series10.Color = System.Drawing.Color.Yellow
        Series10.IsVisibleInLegend = False
        Series10.Legend = "Legend1"
        Series10.Name = "Curve1"
        Series11.BorderWidth = 3
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.Lime
        Series11.IsVisibleInLegend = False
        Series11.Legend = "Legend1"
        Series11.Name = "Curve2"
        Series12.BorderWidth = 3
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Color = System.Drawing.Color.Cyan
        Series12.IsVisibleInLegend = False
        Series12.Legend = "Legend1"
        Series12.Name = "Curve3"
        Me.Multi_Chart_R2C1.Series.Add(Series10)
        Me.Multi_Chart_R2C1.Series.Add(Series11)
        Me.Multi_Chart_R2C1.Series.Add(Series12)
        Me.Multi_Chart_R2C1.Size = New System.Drawing.Size(975, 208)
        Me.Multi_Chart_R2C1.TabIndex = 6
        Me.Multi_Chart_R2C1.Text = "Chart2"
        '
        'Panel_Contains_Chart_R3
        '
        Me.Panel_Contains_Chart_R3.Controls.Add(Me.Multi_Chart_R3C1)
        Me.Panel_Contains_Chart_R3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Contains_Chart_R3.Location = New System.Drawing.Point(3, 431)
        Me.Panel_Contains_Chart_R3.Name = "Panel_Contains_Chart_R3"
        Me.Panel_Contains_Chart_R3.Size = New System.Drawing.Size(975, 210)
        Me.Panel_Contains_Chart_R3.TabIndex = 2
        '
        'Multi_Chart_R3C1
        '
        Me.Multi_Chart_R3C1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.Multi_Chart_R3C1.BackColor = System.Drawing.Color.Black
        ChartArea9.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea9.AxisX.LineColor = System.Drawing.Color.White
        ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea9.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea9.AxisX.ScaleView.Zoomable = False
        StripLine6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        StripLine6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StripLine6.Text = "On-Structure1"
        ChartArea9.AxisX.StripLines.Add(StripLine6)
        ChartArea9.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea9.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea9.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea9.AxisX2.TitleForeColor = System.Drawing.Color.White
        ChartArea9.AxisY.LabelAutoFitMaxFontSize = 8
        ChartArea9.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea9.AxisY.LineColor = System.Drawing.Color.White
        ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea9.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea9.AxisY.MaximumAutoSize = 50.0!
        ChartArea9.AxisY.ScaleView.Zoomable = False
        ChartArea9.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea9.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea9.AxisY2.LineColor = System.Drawing.Color.Transparent
        ChartArea9.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea9.BackColor = System.Drawing.Color.Black
        ChartArea9.BorderColor = System.Drawing.Color.MidnightBlue
        ChartArea9.CursorX.Interval = 1.0E-5R
        ChartArea9.CursorX.IsUserEnabled = True
        ChartArea9.CursorX.IsUserSelectionEnabled = True
        ChartArea9.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea9.CursorX.SelectionColor = System.Drawing.Color.Transparent
        ChartArea9.CursorY.Interval = 1.0E-5R
        ChartArea9.CursorY.IsUserEnabled = True
        ChartArea9.CursorY.IsUserSelectionEnabled = True
        ChartArea9.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea9.CursorY.SelectionColor = System.Drawing.Color.Transparent
        ChartArea9.Name = "ChartArea1"
        Me.Multi_Chart_R3C1.ChartAreas.Add(ChartArea9)
        Me.Multi_Chart_R3C1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Multi_Chart_R3C1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend5.Alignment = System.Drawing.StringAlignment.Center
        Legend5.BackColor = System.Drawing.Color.Black
        Legend5.BorderColor = System.Drawing.Color.Transparent
        Legend5.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend5.Enabled = False
        Legend5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend5.ForeColor = System.Drawing.Color.White
        Legend5.IsTextAutoFit = False
        Legend5.Name = "Legend1"
        Legend5.TitleBackColor = System.Drawing.Color.Black
        Legend5.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend5.TitleForeColor = System.Drawing.Color.White
        Me.Multi_Chart_R3C1.Legends.Add(Legend5)
        Me.Multi_Chart_R3C1.Location = New System.Drawing.Point(0, 0)
        Me.Multi_Chart_R3C1.Name = "Multi_Chart_R3C1"
        Series13.BorderWidth = 3
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Color = System.Drawing.Color.Yellow
        Series13.IsVisibleInLegend = False
        Series13.Legend = "Legend1"
        Series13.Name = "Curve1"
        Series14.BorderWidth = 3
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Color = System.Drawing.Color.Lime
        Series14.IsVisibleInLegend = False
        Series14.Legend = "Legend1"
        Series14.Name = "Curve2"
        Series15.BorderWidth = 3
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Color = System.Drawing.Color.Cyan
        Series15.IsVisibleInLegend = False
        Series15.Legend = "Legend1"
        Series15.Name = "Curve3"
        Me.Multi_Chart_R3C1.Series.Add(Series13)
        Me.Multi_Chart_R3C1.Series.Add(Series14)
        Me.Multi_Chart_R3C1.Series.Add(Series15)
        Me.Multi_Chart_R3C1.Size = New System.Drawing.Size(975, 210)
        Me.Multi_Chart_R3C1.TabIndex = 7
        Me.Multi_Chart_R3C1.Text = "Chart2"
        '
        'CMS_Multichart
        '
        Me.CMS_Multichart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
        Me.CMS_Multichart.Name = "CMS_Multichart"
        Me.CMS_Multichart.Size = New System.Drawing.Size(114, 26)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'MultiChart_3X1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 704)
        Me.Controls.Add(Me.SplitContainer_Home)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MultiChart_3X1"
        Me.SplitContainer_Home.Panel1.ResumeLayout(False)
        Me.SplitContainer_Home.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer_Home, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_Home.ResumeLayout(False)
        Me.SplitContainer_Home_Panel1_TLP.ResumeLayout(False)
        Me.C1_Panel.ResumeLayout(False)
        Me.C1_Panel.PerformLayout()
        Me.C2_Panel.ResumeLayout(False)
        Me.C2_Panel.PerformLayout()
        Me.C3_Panel.ResumeLayout(False)
        Me.C3_Panel.PerformLayout()
        Me.C4_Panel.ResumeLayout(False)
        Me.C4_Panel.PerformLayout()
        Me.C5_Panel.ResumeLayout(False)
        Me.SplitContainer_Home_Panel2_TLP.ResumeLayout(False)
        Me.Panel_Contains_Chart_R1.ResumeLayout(False)
        CType(Me.Multi_Chart_R1C1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Contains_Chart_R2.ResumeLayout(False)
        CType(Me.Multi_Chart_R2C1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Contains_Chart_R3.ResumeLayout(False)
        CType(Me.Multi_Chart_R3C1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_Multichart.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer_Home As SplitContainer
    Friend WithEvents SplitContainer_Home_Panel2_TLP As TableLayoutPanel
    Friend WithEvents Multi_Chart_R1C1 As DataVisualization.Charting.Chart
    Friend WithEvents Multi_Chart_R2C1 As DataVisualization.Charting.Chart
    Friend WithEvents lbl_select_chart As Label
    Friend WithEvents Panel_Contains_Chart_R1 As Panel
    Friend WithEvents Panel_Contains_Chart_R2 As Panel
    Friend WithEvents SplitContainer_Home_Panel1_TLP As TableLayoutPanel
    Friend WithEvents C1_Panel As Panel
    Friend WithEvents lbl_select_curve1 As Label
    Friend WithEvents cb_select_curve1 As ComboBox
    Friend WithEvents C2_Panel As Panel
    Friend WithEvents C3_Panel As Panel
    Friend WithEvents C4_Panel As Panel
    Friend WithEvents lbl_select_curve2 As Label
    Friend WithEvents cb_select_curve2 As ComboBox
    Friend WithEvents lbl_select_curve3 As Label
    Friend WithEvents cb_select_curve3 As ComboBox
    Friend WithEvents btn_plot_curves_to_chart As Button
    Friend WithEvents Panel_Contains_Chart_R3 As Panel
    Friend WithEvents Multi_Chart_R3C1 As DataVisualization.Charting.Chart
    Friend WithEvents C5_Panel As Panel
    Friend WithEvents btn_multi_chart_add_annotation As Button
    Friend WithEvents btn_multi_chart_delete_annotation As Button
    Friend WithEvents btn_multi_chart_annotation_back_colour As Button
    Friend WithEvents btn_multi_chart_annotation_fore_colour As Button
    Friend WithEvents btn_multi_chart_annotation_font As Button
    Friend WithEvents CMS_Multichart As ContextMenuStrip
    Friend WithEvents RefreshToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btn_multi_chart_annotation_transparent_back_colour As Button
    Friend WithEvents cb_select_chart As ComboBox
End Class

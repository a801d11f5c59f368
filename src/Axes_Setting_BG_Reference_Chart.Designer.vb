<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Axes_Setting_BG_Reference_Chart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Axes_Setting_BG_Reference_Chart))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_axis_x_min_BGRC = New System.Windows.Forms.TextBox()
        Me.tb_axis_x_max_BGRC = New System.Windows.Forms.TextBox()
        Me.tb_axis_x_interval_BGRC = New System.Windows.Forms.TextBox()
        Me.tb_axis_y_interval_BGRC = New System.Windows.Forms.TextBox()
        Me.tb_axis_y_max_BGRC = New System.Windows.Forms.TextBox()
        Me.tb_axis_y_min_BGRC = New System.Windows.Forms.TextBox()
        Me.btn_axes_set_BG_ref_chart_ok = New System.Windows.Forms.Button()
        Me.btn_axes_set_BG_ref_chart_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Axis X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Axis Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(122, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Minimum"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(261, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Maximum"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(407, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Interval"
        '
        'tb_axis_x_min_BGRC
        '
        Me.tb_axis_x_min_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_x_min_BGRC.Location = New System.Drawing.Point(93, 58)
        Me.tb_axis_x_min_BGRC.Name = "tb_axis_x_min_BGRC"
        Me.tb_axis_x_min_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_x_min_BGRC.TabIndex = 5
        Me.tb_axis_x_min_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_axis_x_max_BGRC
        '
        Me.tb_axis_x_max_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_x_max_BGRC.Location = New System.Drawing.Point(234, 58)
        Me.tb_axis_x_max_BGRC.Name = "tb_axis_x_max_BGRC"
        Me.tb_axis_x_max_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_x_max_BGRC.TabIndex = 6
        Me.tb_axis_x_max_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_axis_x_interval_BGRC
        '
        Me.tb_axis_x_interval_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_x_interval_BGRC.Location = New System.Drawing.Point(373, 58)
        Me.tb_axis_x_interval_BGRC.Name = "tb_axis_x_interval_BGRC"
        Me.tb_axis_x_interval_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_x_interval_BGRC.TabIndex = 7
        Me.tb_axis_x_interval_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_axis_y_interval_BGRC
        '
        Me.tb_axis_y_interval_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_y_interval_BGRC.Location = New System.Drawing.Point(373, 114)
        Me.tb_axis_y_interval_BGRC.Name = "tb_axis_y_interval_BGRC"
        Me.tb_axis_y_interval_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_y_interval_BGRC.TabIndex = 10
        Me.tb_axis_y_interval_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_axis_y_max_BGRC
        '
        Me.tb_axis_y_max_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_y_max_BGRC.Location = New System.Drawing.Point(234, 114)
        Me.tb_axis_y_max_BGRC.Name = "tb_axis_y_max_BGRC"
        Me.tb_axis_y_max_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_y_max_BGRC.TabIndex = 9
        Me.tb_axis_y_max_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb_axis_y_min_BGRC
        '
        Me.tb_axis_y_min_BGRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_axis_y_min_BGRC.Location = New System.Drawing.Point(93, 114)
        Me.tb_axis_y_min_BGRC.Name = "tb_axis_y_min_BGRC"
        Me.tb_axis_y_min_BGRC.Size = New System.Drawing.Size(118, 26)
        Me.tb_axis_y_min_BGRC.TabIndex = 8
        Me.tb_axis_y_min_BGRC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_axes_set_BG_ref_chart_ok
        '
        Me.btn_axes_set_BG_ref_chart_ok.Location = New System.Drawing.Point(234, 159)
        Me.btn_axes_set_BG_ref_chart_ok.Name = "btn_axes_set_BG_ref_chart_ok"
        Me.btn_axes_set_BG_ref_chart_ok.Size = New System.Drawing.Size(118, 38)
        Me.btn_axes_set_BG_ref_chart_ok.TabIndex = 11
        Me.btn_axes_set_BG_ref_chart_ok.Text = "O.K."
        Me.btn_axes_set_BG_ref_chart_ok.UseVisualStyleBackColor = True
        '
        'btn_axes_set_BG_ref_chart_cancel
        '
        Me.btn_axes_set_BG_ref_chart_cancel.Location = New System.Drawing.Point(373, 159)
        Me.btn_axes_set_BG_ref_chart_cancel.Name = "btn_axes_set_BG_ref_chart_cancel"
        Me.btn_axes_set_BG_ref_chart_cancel.Size = New System.Drawing.Size(118, 38)
        Me.btn_axes_set_BG_ref_chart_cancel.TabIndex = 12
        Me.btn_axes_set_BG_ref_chart_cancel.Text = "Cancel"
        Me.btn_axes_set_BG_ref_chart_cancel.UseVisualStyleBackColor = True
        '
        'Axes_Setting_BG_Reference_Chart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 215)
        Me.Controls.Add(Me.btn_axes_set_BG_ref_chart_cancel)
        Me.Controls.Add(Me.btn_axes_set_BG_ref_chart_ok)
        Me.Controls.Add(Me.tb_axis_y_interval_BGRC)
        Me.Controls.Add(Me.tb_axis_y_max_BGRC)
        Me.Controls.Add(Me.tb_axis_y_min_BGRC)
        Me.Controls.Add(Me.tb_axis_x_interval_BGRC)
        Me.Controls.Add(Me.tb_axis_x_max_BGRC)
        Me.Controls.Add(Me.tb_axis_x_min_BGRC)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Axes_Setting_BG_Reference_Chart"
        Me.Text = "BG Reference Chart Axes Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents tb_axis_x_min_BGRC As TextBox
    Friend WithEvents tb_axis_x_max_BGRC As TextBox
    Friend WithEvents tb_axis_x_interval_BGRC As TextBox
    Friend WithEvents tb_axis_y_interval_BGRC As TextBox
    Friend WithEvents tb_axis_y_max_BGRC As TextBox
    Friend WithEvents tb_axis_y_min_BGRC As TextBox
    Friend WithEvents btn_axes_set_BG_ref_chart_ok As Button
    Friend WithEvents btn_axes_set_BG_ref_chart_cancel As Button
End Class

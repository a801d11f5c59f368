<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Input_Data_Operation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Input_Data_Operation))
        Me.cb_input_column_multiplication = New System.Windows.Forms.ComboBox()
        Me.btn_run_multiplication = New System.Windows.Forms.Button()
        Me.Panel_operation = New System.Windows.Forms.Panel()
        Me.tc_operation = New System.Windows.Forms.TabControl()
        Me.tp_multiplication = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_multiplication = New System.Windows.Forms.TextBox()
        Me.tp_shift = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_shift = New System.Windows.Forms.TextBox()
        Me.cb_input_column_shift = New System.Windows.Forms.ComboBox()
        Me.btn_run_shift = New System.Windows.Forms.Button()
        Me.btn_after_simple_operation_run_save = New System.Windows.Forms.Button()
        Me.Panel_operation.SuspendLayout()
        Me.tc_operation.SuspendLayout()
        Me.tp_multiplication.SuspendLayout()
        Me.tp_shift.SuspendLayout()
        Me.SuspendLayout()
        '
        'cb_input_column_multiplication
        '
        Me.cb_input_column_multiplication.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_input_column_multiplication.FormattingEnabled = True
        Me.cb_input_column_multiplication.Location = New System.Drawing.Point(100, 43)
        Me.cb_input_column_multiplication.Name = "cb_input_column_multiplication"
        Me.cb_input_column_multiplication.Size = New System.Drawing.Size(96, 24)
        Me.cb_input_column_multiplication.TabIndex = 0
        Me.cb_input_column_multiplication.Text = "Select"
        '
        'btn_run_multiplication
        '
        Me.btn_run_multiplication.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_run_multiplication.Location = New System.Drawing.Point(202, 13)
        Me.btn_run_multiplication.Name = "btn_run_multiplication"
        Me.btn_run_multiplication.Size = New System.Drawing.Size(80, 54)
        Me.btn_run_multiplication.TabIndex = 1
        Me.btn_run_multiplication.Text = "Run"
        Me.btn_run_multiplication.UseVisualStyleBackColor = True
        '
        'Panel_operation
        '
        Me.Panel_operation.Controls.Add(Me.btn_after_simple_operation_run_save)
        Me.Panel_operation.Controls.Add(Me.tc_operation)
        Me.Panel_operation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_operation.Location = New System.Drawing.Point(0, 0)
        Me.Panel_operation.Name = "Panel_operation"
        Me.Panel_operation.Size = New System.Drawing.Size(303, 145)
        Me.Panel_operation.TabIndex = 3
        '
        'tc_operation
        '
        Me.tc_operation.Controls.Add(Me.tp_multiplication)
        Me.tc_operation.Controls.Add(Me.tp_shift)
        Me.tc_operation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc_operation.Location = New System.Drawing.Point(4, 4)
        Me.tc_operation.Name = "tc_operation"
        Me.tc_operation.SelectedIndex = 0
        Me.tc_operation.Size = New System.Drawing.Size(298, 105)
        Me.tc_operation.TabIndex = 0
        '
        'tp_multiplication
        '
        Me.tp_multiplication.BackColor = System.Drawing.Color.Transparent
        Me.tp_multiplication.Controls.Add(Me.Label2)
        Me.tp_multiplication.Controls.Add(Me.Label1)
        Me.tp_multiplication.Controls.Add(Me.tb_multiplication)
        Me.tp_multiplication.Controls.Add(Me.cb_input_column_multiplication)
        Me.tp_multiplication.Controls.Add(Me.btn_run_multiplication)
        Me.tp_multiplication.Location = New System.Drawing.Point(4, 22)
        Me.tp_multiplication.Name = "tp_multiplication"
        Me.tp_multiplication.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_multiplication.Size = New System.Drawing.Size(290, 79)
        Me.tp_multiplication.TabIndex = 0
        Me.tp_multiplication.Text = "Multiplication"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Column :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter Values :"
        '
        'tb_multiplication
        '
        Me.tb_multiplication.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_multiplication.Location = New System.Drawing.Point(100, 13)
        Me.tb_multiplication.Name = "tb_multiplication"
        Me.tb_multiplication.Size = New System.Drawing.Size(96, 22)
        Me.tb_multiplication.TabIndex = 0
        Me.tb_multiplication.Text = "-1.0"
        Me.tb_multiplication.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tp_shift
        '
        Me.tp_shift.BackColor = System.Drawing.Color.Transparent
        Me.tp_shift.Controls.Add(Me.Label3)
        Me.tp_shift.Controls.Add(Me.Label4)
        Me.tp_shift.Controls.Add(Me.tb_shift)
        Me.tp_shift.Controls.Add(Me.cb_input_column_shift)
        Me.tp_shift.Controls.Add(Me.btn_run_shift)
        Me.tp_shift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tp_shift.Location = New System.Drawing.Point(4, 22)
        Me.tp_shift.Name = "tp_shift"
        Me.tp_shift.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_shift.Size = New System.Drawing.Size(281, 79)
        Me.tp_shift.TabIndex = 1
        Me.tp_shift.Text = "Shift"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Select Column :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Enter Values :"
        '
        'tb_shift
        '
        Me.tb_shift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_shift.Location = New System.Drawing.Point(100, 13)
        Me.tb_shift.Name = "tb_shift"
        Me.tb_shift.Size = New System.Drawing.Size(96, 22)
        Me.tb_shift.TabIndex = 2
        Me.tb_shift.Text = "0"
        Me.tb_shift.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cb_input_column_shift
        '
        Me.cb_input_column_shift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_input_column_shift.FormattingEnabled = True
        Me.cb_input_column_shift.Location = New System.Drawing.Point(100, 43)
        Me.cb_input_column_shift.Name = "cb_input_column_shift"
        Me.cb_input_column_shift.Size = New System.Drawing.Size(96, 24)
        Me.cb_input_column_shift.TabIndex = 3
        Me.cb_input_column_shift.Text = "Select"
        '
        'btn_run_shift
        '
        Me.btn_run_shift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_run_shift.Location = New System.Drawing.Point(202, 13)
        Me.btn_run_shift.Name = "btn_run_shift"
        Me.btn_run_shift.Size = New System.Drawing.Size(80, 54)
        Me.btn_run_shift.TabIndex = 4
        Me.btn_run_shift.Text = "Run"
        Me.btn_run_shift.UseVisualStyleBackColor = True
        '
        'btn_after_simple_operation_run_save
        '
        Me.btn_after_simple_operation_run_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_after_simple_operation_run_save.Location = New System.Drawing.Point(4, 110)
        Me.btn_after_simple_operation_run_save.Name = "btn_after_simple_operation_run_save"
        Me.btn_after_simple_operation_run_save.Size = New System.Drawing.Size(96, 31)
        Me.btn_after_simple_operation_run_save.TabIndex = 1
        Me.btn_after_simple_operation_run_save.Text = "Save"
        Me.btn_after_simple_operation_run_save.UseVisualStyleBackColor = True
        '
        'Input_Data_Operation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(303, 145)
        Me.Controls.Add(Me.Panel_operation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Input_Data_Operation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Simple Operation"
        Me.Panel_operation.ResumeLayout(False)
        Me.tc_operation.ResumeLayout(False)
        Me.tp_multiplication.ResumeLayout(False)
        Me.tp_multiplication.PerformLayout()
        Me.tp_shift.ResumeLayout(False)
        Me.tp_shift.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cb_input_column_multiplication As ComboBox
    Friend WithEvents btn_run_multiplication As Button
    Friend WithEvents Panel_operation As Panel
    Friend WithEvents tc_operation As TabControl
    Friend WithEvents tp_multiplication As TabPage
    Friend WithEvents tb_multiplication As TextBox
    Friend WithEvents tp_shift As TabPage
    Friend WithEvents tb_shift As TextBox
    Friend WithEvents cb_input_column_shift As ComboBox
    Friend WithEvents btn_run_shift As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btn_after_simple_operation_run_save As Button
End Class

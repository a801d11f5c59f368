<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Edit_OS2_Base_Level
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Edit_OS2_Base_Level))
        Me.tb_OS2_base_level_edit = New System.Windows.Forms.TextBox()
        Me.btn_base_level_edit_ok = New System.Windows.Forms.Button()
        Me.btn_base_level_edit_cancel = New System.Windows.Forms.Button()
        Me.btn_base_level_edit_apply = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tb_OS2_base_level_edit
        '
        Me.tb_OS2_base_level_edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_OS2_base_level_edit.Location = New System.Drawing.Point(8, 7)
        Me.tb_OS2_base_level_edit.Name = "tb_OS2_base_level_edit"
        Me.tb_OS2_base_level_edit.Size = New System.Drawing.Size(124, 24)
        Me.tb_OS2_base_level_edit.TabIndex = 0
        Me.tb_OS2_base_level_edit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_base_level_edit_ok
        '
        Me.btn_base_level_edit_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_base_level_edit_ok.Location = New System.Drawing.Point(70, 35)
        Me.btn_base_level_edit_ok.Name = "btn_base_level_edit_ok"
        Me.btn_base_level_edit_ok.Size = New System.Drawing.Size(60, 30)
        Me.btn_base_level_edit_ok.TabIndex = 1
        Me.btn_base_level_edit_ok.Text = "O.K."
        Me.btn_base_level_edit_ok.UseVisualStyleBackColor = True
        '
        'btn_base_level_edit_cancel
        '
        Me.btn_base_level_edit_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_base_level_edit_cancel.Location = New System.Drawing.Point(135, 4)
        Me.btn_base_level_edit_cancel.Name = "btn_base_level_edit_cancel"
        Me.btn_base_level_edit_cancel.Size = New System.Drawing.Size(76, 61)
        Me.btn_base_level_edit_cancel.TabIndex = 2
        Me.btn_base_level_edit_cancel.Text = "Cancel"
        Me.btn_base_level_edit_cancel.UseVisualStyleBackColor = True
        '
        'btn_base_level_edit_apply
        '
        Me.btn_base_level_edit_apply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_base_level_edit_apply.Location = New System.Drawing.Point(6, 35)
        Me.btn_base_level_edit_apply.Name = "btn_base_level_edit_apply"
        Me.btn_base_level_edit_apply.Size = New System.Drawing.Size(60, 30)
        Me.btn_base_level_edit_apply.TabIndex = 3
        Me.btn_base_level_edit_apply.Text = "Apply"
        Me.btn_base_level_edit_apply.UseVisualStyleBackColor = True
        '
        'Form_Edit_OS2_Base_Level
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 71)
        Me.Controls.Add(Me.btn_base_level_edit_apply)
        Me.Controls.Add(Me.btn_base_level_edit_cancel)
        Me.Controls.Add(Me.btn_base_level_edit_ok)
        Me.Controls.Add(Me.tb_OS2_base_level_edit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Edit_OS2_Base_Level"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit OS2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tb_OS2_base_level_edit As System.Windows.Forms.TextBox
    Friend WithEvents btn_base_level_edit_ok As System.Windows.Forms.Button
    Friend WithEvents btn_base_level_edit_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_base_level_edit_apply As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Input_loading_data_error_lines_log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Input_loading_data_error_lines_log))
        Me.rtb_loading_error_display = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtb_loading_error_display
        '
        Me.rtb_loading_error_display.BackColor = System.Drawing.Color.Black
        Me.rtb_loading_error_display.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_loading_error_display.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_loading_error_display.ForeColor = System.Drawing.Color.White
        Me.rtb_loading_error_display.Location = New System.Drawing.Point(0, 0)
        Me.rtb_loading_error_display.Name = "rtb_loading_error_display"
        Me.rtb_loading_error_display.Size = New System.Drawing.Size(209, 296)
        Me.rtb_loading_error_display.TabIndex = 0
        Me.rtb_loading_error_display.Text = ""
        '
        'Input_loading_data_error_lines_log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(209, 296)
        Me.Controls.Add(Me.rtb_loading_error_display)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Input_loading_data_error_lines_log"
        Me.Text = "Loading Message"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtb_loading_error_display As RichTextBox


End Class

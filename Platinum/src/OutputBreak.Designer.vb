<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputBreak
    Inherits ScaledUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Break_Timeout = New System.Windows.Forms.NumericUpDown
        Me.Break_Deviation = New System.Windows.Forms.NumericUpDown
        Me.Break_Enabled_Box = New System.Windows.Forms.CheckBox
        Me.Type_Display = New System.Windows.Forms.TextBox
        Me.Mode_Display = New System.Windows.Forms.TextBox
        CType(Me.Break_Timeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Break_Deviation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Break_Timeout
        '
        Me.Break_Timeout.DecimalPlaces = 1
        Me.Break_Timeout.Location = New System.Drawing.Point(236, 2)
        Me.Break_Timeout.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Break_Timeout.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Break_Timeout.Name = "Break_Timeout"
        Me.Break_Timeout.Size = New System.Drawing.Size(52, 20)
        Me.Break_Timeout.TabIndex = 24
        Me.Break_Timeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Break_Deviation
        '
        Me.Break_Deviation.DecimalPlaces = 1
        Me.Break_Deviation.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Break_Deviation.Location = New System.Drawing.Point(166, 2)
        Me.Break_Deviation.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Break_Deviation.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Break_Deviation.Name = "Break_Deviation"
        Me.Break_Deviation.Size = New System.Drawing.Size(52, 20)
        Me.Break_Deviation.TabIndex = 23
        Me.Break_Deviation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Break_Enabled_Box
        '
        Me.Break_Enabled_Box.AutoSize = True
        Me.Break_Enabled_Box.Location = New System.Drawing.Point(139, 5)
        Me.Break_Enabled_Box.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Break_Enabled_Box.Name = "Break_Enabled_Box"
        Me.Break_Enabled_Box.Size = New System.Drawing.Size(15, 14)
        Me.Break_Enabled_Box.TabIndex = 22
        Me.Break_Enabled_Box.UseVisualStyleBackColor = True
        '
        'Type_Display
        '
        Me.Type_Display.Enabled = False
        Me.Type_Display.Location = New System.Drawing.Point(3, 2)
        Me.Type_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Type_Display.Name = "Type_Display"
        Me.Type_Display.Size = New System.Drawing.Size(48, 20)
        Me.Type_Display.TabIndex = 21
        Me.Type_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Mode_Display
        '
        Me.Mode_Display.Enabled = False
        Me.Mode_Display.Location = New System.Drawing.Point(54, 2)
        Me.Mode_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Mode_Display.Name = "Mode_Display"
        Me.Mode_Display.Size = New System.Drawing.Size(68, 20)
        Me.Mode_Display.TabIndex = 25
        Me.Mode_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OutputBreak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Mode_Display)
        Me.Controls.Add(Me.Break_Timeout)
        Me.Controls.Add(Me.Break_Deviation)
        Me.Controls.Add(Me.Break_Enabled_Box)
        Me.Controls.Add(Me.Type_Display)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "OutputBreak"
        Me.Size = New System.Drawing.Size(293, 24)
        CType(Me.Break_Timeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Break_Deviation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Break_Timeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Break_Deviation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Break_Enabled_Box As System.Windows.Forms.CheckBox
    Friend WithEvents Type_Display As System.Windows.Forms.TextBox
    Friend WithEvents Mode_Display As System.Windows.Forms.TextBox

End Class

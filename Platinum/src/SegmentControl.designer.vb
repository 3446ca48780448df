<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SegmentControl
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
        Me.Segment_Box = New System.Windows.Forms.GroupBox
        Me.Soak_Time_Display = New System.Windows.Forms.TextBox
        Me.Soak_Time_Adjust = New System.Windows.Forms.VScrollBar
        Me.Ramp_Time_Adjust = New System.Windows.Forms.VScrollBar
        Me.Ramp_Time_Display = New System.Windows.Forms.TextBox
        Me.Update_Button = New System.Windows.Forms.Button
        Me.Soak_Setpoint = New System.Windows.Forms.Label
        Me.Setpoint = New System.Windows.Forms.NumericUpDown
        Me.SoakFlagEnabled = New System.Windows.Forms.CheckBox
        Me.RampFlagEnabled = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Segment_Box.SuspendLayout()
        CType(Me.Setpoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Segment_Box
        '
        Me.Segment_Box.Controls.Add(Me.Soak_Time_Display)
        Me.Segment_Box.Controls.Add(Me.Soak_Time_Adjust)
        Me.Segment_Box.Controls.Add(Me.Ramp_Time_Adjust)
        Me.Segment_Box.Controls.Add(Me.Ramp_Time_Display)
        Me.Segment_Box.Controls.Add(Me.Update_Button)
        Me.Segment_Box.Controls.Add(Me.Soak_Setpoint)
        Me.Segment_Box.Controls.Add(Me.Setpoint)
        Me.Segment_Box.Controls.Add(Me.SoakFlagEnabled)
        Me.Segment_Box.Controls.Add(Me.RampFlagEnabled)
        Me.Segment_Box.Controls.Add(Me.Label10)
        Me.Segment_Box.Controls.Add(Me.Label9)
        Me.Segment_Box.Location = New System.Drawing.Point(3, 3)
        Me.Segment_Box.Name = "Segment_Box"
        Me.Segment_Box.Size = New System.Drawing.Size(686, 62)
        Me.Segment_Box.TabIndex = 27
        Me.Segment_Box.TabStop = False
        Me.Segment_Box.Text = "Segment"
        '
        'Soak_Time_Display
        '
        Me.Soak_Time_Display.Location = New System.Drawing.Point(463, 20)
        Me.Soak_Time_Display.Name = "Soak_Time_Display"
        Me.Soak_Time_Display.Size = New System.Drawing.Size(69, 22)
        Me.Soak_Time_Display.TabIndex = 36
        '
        'Soak_Time_Adjust
        '
        Me.Soak_Time_Adjust.Location = New System.Drawing.Point(535, 20)
        Me.Soak_Time_Adjust.Maximum = 1000000
        Me.Soak_Time_Adjust.Minimum = -1000000
        Me.Soak_Time_Adjust.Name = "Soak_Time_Adjust"
        Me.Soak_Time_Adjust.Size = New System.Drawing.Size(16, 22)
        Me.Soak_Time_Adjust.TabIndex = 35
        '
        'Ramp_Time_Adjust
        '
        Me.Ramp_Time_Adjust.Location = New System.Drawing.Point(166, 21)
        Me.Ramp_Time_Adjust.Maximum = 1000000
        Me.Ramp_Time_Adjust.Minimum = -1000000
        Me.Ramp_Time_Adjust.Name = "Ramp_Time_Adjust"
        Me.Ramp_Time_Adjust.Size = New System.Drawing.Size(16, 22)
        Me.Ramp_Time_Adjust.TabIndex = 34
        Me.Ramp_Time_Adjust.TabStop = True
        '
        'Ramp_Time_Display
        '
        Me.Ramp_Time_Display.Location = New System.Drawing.Point(94, 20)
        Me.Ramp_Time_Display.Name = "Ramp_Time_Display"
        Me.Ramp_Time_Display.Size = New System.Drawing.Size(69, 22)
        Me.Ramp_Time_Display.TabIndex = 33
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(608, 20)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(72, 27)
        Me.Update_Button.TabIndex = 30
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Soak_Setpoint
        '
        Me.Soak_Setpoint.AutoSize = True
        Me.Soak_Setpoint.Location = New System.Drawing.Point(240, 23)
        Me.Soak_Setpoint.Name = "Soak_Setpoint"
        Me.Soak_Setpoint.Size = New System.Drawing.Size(60, 17)
        Me.Soak_Setpoint.TabIndex = 25
        Me.Soak_Setpoint.Text = "Setpoint"
        '
        'Setpoint
        '
        Me.Setpoint.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setpoint.DecimalPlaces = 1
        Me.Setpoint.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint.Location = New System.Drawing.Point(306, 21)
        Me.Setpoint.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Setpoint.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.Setpoint.Name = "Setpoint"
        Me.Setpoint.Size = New System.Drawing.Size(70, 22)
        Me.Setpoint.TabIndex = 24
        Me.Setpoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Setpoint.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SoakFlagEnabled
        '
        Me.SoakFlagEnabled.AutoSize = True
        Me.SoakFlagEnabled.Location = New System.Drawing.Point(554, 22)
        Me.SoakFlagEnabled.Name = "SoakFlagEnabled"
        Me.SoakFlagEnabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SoakFlagEnabled.Size = New System.Drawing.Size(48, 21)
        Me.SoakFlagEnabled.TabIndex = 23
        Me.SoakFlagEnabled.Text = "SE"
        Me.SoakFlagEnabled.UseVisualStyleBackColor = True
        '
        'RampFlagEnabled
        '
        Me.RampFlagEnabled.AutoSize = True
        Me.RampFlagEnabled.Location = New System.Drawing.Point(185, 22)
        Me.RampFlagEnabled.Name = "RampFlagEnabled"
        Me.RampFlagEnabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RampFlagEnabled.Size = New System.Drawing.Size(49, 21)
        Me.RampFlagEnabled.TabIndex = 22
        Me.RampFlagEnabled.Text = "RE"
        Me.RampFlagEnabled.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(382, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 17)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Soak Time"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 17)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Ramp Time"
        '
        'SegmentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Segment_Box)
        Me.Name = "SegmentControl"
        Me.Size = New System.Drawing.Size(697, 69)
        Me.Segment_Box.ResumeLayout(False)
        Me.Segment_Box.PerformLayout()
        CType(Me.Setpoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Segment_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Soak_Setpoint As System.Windows.Forms.Label
    Friend WithEvents Setpoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents SoakFlagEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents RampFlagEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Ramp_Time_Display As System.Windows.Forms.TextBox
    Friend WithEvents Soak_Time_Display As System.Windows.Forms.TextBox
    Friend WithEvents Soak_Time_Adjust As System.Windows.Forms.VScrollBar
    Friend WithEvents Ramp_Time_Adjust As System.Windows.Forms.VScrollBar

End Class

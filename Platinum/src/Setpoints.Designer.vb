<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setpoints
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
        Me.Setpoint_2_Absolute_Button = New System.Windows.Forms.RadioButton()
        Me.Setpoint_2_Deviation_Button = New System.Windows.Forms.RadioButton()
        Me.Setpoint_1_Value = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Setpoint_2_Absolute = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Setpoint_2_Deviation = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Setpoint_1_Ramp_Soak_Button = New System.Windows.Forms.RadioButton()
        Me.Setpoint_1_Remote_Button = New System.Windows.Forms.RadioButton()
        Me.Setpoint_1_Absolute_Button = New System.Windows.Forms.RadioButton()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Update_Button = New System.Windows.Forms.Button()
        CType(Me.Setpoint_1_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Setpoint_2_Absolute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Setpoint_2_Deviation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Setpoint_2_Absolute_Button
        '
        Me.Setpoint_2_Absolute_Button.AutoSize = True
        Me.Setpoint_2_Absolute_Button.Location = New System.Drawing.Point(165, 16)
        Me.Setpoint_2_Absolute_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_2_Absolute_Button.Name = "Setpoint_2_Absolute_Button"
        Me.Setpoint_2_Absolute_Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setpoint_2_Absolute_Button.Size = New System.Drawing.Size(66, 17)
        Me.Setpoint_2_Absolute_Button.TabIndex = 0
        Me.Setpoint_2_Absolute_Button.TabStop = True
        Me.Setpoint_2_Absolute_Button.Text = "Absolute"
        Me.Setpoint_2_Absolute_Button.UseVisualStyleBackColor = True
        '
        'Setpoint_2_Deviation_Button
        '
        Me.Setpoint_2_Deviation_Button.AutoSize = True
        Me.Setpoint_2_Deviation_Button.Location = New System.Drawing.Point(165, 42)
        Me.Setpoint_2_Deviation_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_2_Deviation_Button.Name = "Setpoint_2_Deviation_Button"
        Me.Setpoint_2_Deviation_Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setpoint_2_Deviation_Button.Size = New System.Drawing.Size(70, 17)
        Me.Setpoint_2_Deviation_Button.TabIndex = 1
        Me.Setpoint_2_Deviation_Button.TabStop = True
        Me.Setpoint_2_Deviation_Button.Text = "Deviation"
        Me.Setpoint_2_Deviation_Button.UseVisualStyleBackColor = True
        '
        'Setpoint_1_Value
        '
        Me.Setpoint_1_Value.DecimalPlaces = 1
        Me.Setpoint_1_Value.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint_1_Value.Location = New System.Drawing.Point(62, 19)
        Me.Setpoint_1_Value.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_1_Value.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Setpoint_1_Value.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Setpoint_1_Value.Name = "Setpoint_1_Value"
        Me.Setpoint_1_Value.Size = New System.Drawing.Size(62, 20)
        Me.Setpoint_1_Value.TabIndex = 2
        Me.Setpoint_1_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Setpoint"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Absolute"
        '
        'Setpoint_2_Absolute
        '
        Me.Setpoint_2_Absolute.DecimalPlaces = 1
        Me.Setpoint_2_Absolute.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint_2_Absolute.Location = New System.Drawing.Point(92, 16)
        Me.Setpoint_2_Absolute.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_2_Absolute.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Setpoint_2_Absolute.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Setpoint_2_Absolute.Name = "Setpoint_2_Absolute"
        Me.Setpoint_2_Absolute.Size = New System.Drawing.Size(62, 20)
        Me.Setpoint_2_Absolute.TabIndex = 4
        Me.Setpoint_2_Absolute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 43)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Deviation +/-"
        '
        'Setpoint_2_Deviation
        '
        Me.Setpoint_2_Deviation.DecimalPlaces = 1
        Me.Setpoint_2_Deviation.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint_2_Deviation.Location = New System.Drawing.Point(92, 41)
        Me.Setpoint_2_Deviation.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_2_Deviation.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Setpoint_2_Deviation.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Setpoint_2_Deviation.Name = "Setpoint_2_Deviation"
        Me.Setpoint_2_Deviation.Size = New System.Drawing.Size(62, 20)
        Me.Setpoint_2_Deviation.TabIndex = 6
        Me.Setpoint_2_Deviation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Setpoint_2_Deviation)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Setpoint_2_Absolute)
        Me.GroupBox1.Controls.Add(Me.Setpoint_2_Deviation_Button)
        Me.GroupBox1.Controls.Add(Me.Setpoint_2_Absolute_Button)
        Me.GroupBox1.Location = New System.Drawing.Point(260, 20)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(236, 91)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setpoint 2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Setpoint_1_Ramp_Soak_Button)
        Me.GroupBox2.Controls.Add(Me.Setpoint_1_Remote_Button)
        Me.GroupBox2.Controls.Add(Me.Setpoint_1_Absolute_Button)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Setpoint_1_Value)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(236, 91)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setpoint 1"
        '
        'Setpoint_1_Ramp_Soak_Button
        '
        Me.Setpoint_1_Ramp_Soak_Button.AutoSize = True
        Me.Setpoint_1_Ramp_Soak_Button.Enabled = False
        Me.Setpoint_1_Ramp_Soak_Button.Location = New System.Drawing.Point(140, 63)
        Me.Setpoint_1_Ramp_Soak_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_1_Ramp_Soak_Button.Name = "Setpoint_1_Ramp_Soak_Button"
        Me.Setpoint_1_Ramp_Soak_Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setpoint_1_Ramp_Soak_Button.Size = New System.Drawing.Size(90, 17)
        Me.Setpoint_1_Ramp_Soak_Button.TabIndex = 6
        Me.Setpoint_1_Ramp_Soak_Button.TabStop = True
        Me.Setpoint_1_Ramp_Soak_Button.Text = "Ramp & Soak"
        Me.Setpoint_1_Ramp_Soak_Button.UseMnemonic = False
        Me.Setpoint_1_Ramp_Soak_Button.UseVisualStyleBackColor = True
        '
        'Setpoint_1_Remote_Button
        '
        Me.Setpoint_1_Remote_Button.AutoSize = True
        Me.Setpoint_1_Remote_Button.Location = New System.Drawing.Point(140, 41)
        Me.Setpoint_1_Remote_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_1_Remote_Button.Name = "Setpoint_1_Remote_Button"
        Me.Setpoint_1_Remote_Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setpoint_1_Remote_Button.Size = New System.Drawing.Size(62, 17)
        Me.Setpoint_1_Remote_Button.TabIndex = 5
        Me.Setpoint_1_Remote_Button.TabStop = True
        Me.Setpoint_1_Remote_Button.Text = "Remote"
        Me.Setpoint_1_Remote_Button.UseVisualStyleBackColor = True
        '
        'Setpoint_1_Absolute_Button
        '
        Me.Setpoint_1_Absolute_Button.AutoSize = True
        Me.Setpoint_1_Absolute_Button.Location = New System.Drawing.Point(140, 19)
        Me.Setpoint_1_Absolute_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_1_Absolute_Button.Name = "Setpoint_1_Absolute_Button"
        Me.Setpoint_1_Absolute_Button.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setpoint_1_Absolute_Button.Size = New System.Drawing.Size(66, 17)
        Me.Setpoint_1_Absolute_Button.TabIndex = 4
        Me.Setpoint_1_Absolute_Button.TabStop = True
        Me.Setpoint_1_Absolute_Button.Text = "Absolute"
        Me.Setpoint_1_Absolute_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(442, 120)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 21
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(384, 120)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Update_Button.TabIndex = 23
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Setpoints
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 152)
        Me.Controls.Add(Me.Update_Button)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Setpoints"
        Me.Text = "Setpoints"
        CType(Me.Setpoint_1_Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Setpoint_2_Absolute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Setpoint_2_Deviation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Setpoint_2_Absolute_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Setpoint_2_Deviation_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Setpoint_1_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Setpoint_2_Absolute As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Setpoint_2_Deviation As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Setpoint_1_Remote_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Setpoint_1_Absolute_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Setpoint_1_Ramp_Soak_Button As System.Windows.Forms.RadioButton
End Class

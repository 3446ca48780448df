<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuxInput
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
		Me.Process_Group = New System.Windows.Forms.GroupBox
		Me.Manual_Box = New System.Windows.Forms.GroupBox
		Me.Scale_Input_2 = New System.Windows.Forms.NumericUpDown
		Me.Label6 = New System.Windows.Forms.Label
		Me.Scale_Input_1 = New System.Windows.Forms.NumericUpDown
		Me.Scale_Reading_2 = New System.Windows.Forms.NumericUpDown
		Me.Label7 = New System.Windows.Forms.Label
		Me.Scale_Reading_1 = New System.Windows.Forms.NumericUpDown
		Me.Label8 = New System.Windows.Forms.Label
		Me.Auxiliary_View_Select = New System.Windows.Forms.NumericUpDown
		Me.Auxiliary_0_1 = New System.Windows.Forms.RadioButton
		Me.Auxiliary_0_10 = New System.Windows.Forms.RadioButton
		Me.Auxiliary_4_20 = New System.Windows.Forms.RadioButton
		Me.Auxiliary_0_24 = New System.Windows.Forms.RadioButton
		Me.Update_Button = New System.Windows.Forms.Button
		Me.Refresh_Button = New System.Windows.Forms.Button
		Me.Process_Group.SuspendLayout()
		Me.Manual_Box.SuspendLayout()
		CType(Me.Scale_Input_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Scale_Input_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Scale_Reading_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Scale_Reading_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Auxiliary_View_Select, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Process_Group
		'
		Me.Process_Group.Controls.Add(Me.Manual_Box)
		Me.Process_Group.Controls.Add(Me.Label8)
		Me.Process_Group.Controls.Add(Me.Auxiliary_View_Select)
		Me.Process_Group.Controls.Add(Me.Auxiliary_0_1)
		Me.Process_Group.Controls.Add(Me.Auxiliary_0_10)
		Me.Process_Group.Controls.Add(Me.Auxiliary_4_20)
		Me.Process_Group.Controls.Add(Me.Auxiliary_0_24)
		Me.Process_Group.Location = New System.Drawing.Point(9, 10)
		Me.Process_Group.Margin = New System.Windows.Forms.Padding(2)
		Me.Process_Group.Name = "Process_Group"
		Me.Process_Group.Padding = New System.Windows.Forms.Padding(2)
		Me.Process_Group.Size = New System.Drawing.Size(236, 170)
		Me.Process_Group.TabIndex = 23
		Me.Process_Group.TabStop = False
		Me.Process_Group.Text = "Auxilliary Input (Remote Setpoint)"
		'
		'Manual_Box
		'
		Me.Manual_Box.Controls.Add(Me.Scale_Input_2)
		Me.Manual_Box.Controls.Add(Me.Label6)
		Me.Manual_Box.Controls.Add(Me.Scale_Input_1)
		Me.Manual_Box.Controls.Add(Me.Scale_Reading_2)
		Me.Manual_Box.Controls.Add(Me.Label7)
		Me.Manual_Box.Controls.Add(Me.Scale_Reading_1)
		Me.Manual_Box.Location = New System.Drawing.Point(93, 30)
		Me.Manual_Box.Margin = New System.Windows.Forms.Padding(2)
		Me.Manual_Box.Name = "Manual_Box"
		Me.Manual_Box.Padding = New System.Windows.Forms.Padding(2)
		Me.Manual_Box.Size = New System.Drawing.Size(139, 98)
		Me.Manual_Box.TabIndex = 16
		Me.Manual_Box.TabStop = False
		Me.Manual_Box.Text = "Scale Settings"
		'
		'Scale_Input_2
		'
		Me.Scale_Input_2.DecimalPlaces = 2
		Me.Scale_Input_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Scale_Input_2.Location = New System.Drawing.Point(77, 65)
		Me.Scale_Input_2.Margin = New System.Windows.Forms.Padding(2)
		Me.Scale_Input_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
		Me.Scale_Input_2.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
		Me.Scale_Input_2.Name = "Scale_Input_2"
		Me.Scale_Input_2.Size = New System.Drawing.Size(55, 20)
		Me.Scale_Input_2.TabIndex = 7
		Me.Scale_Input_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(82, 18)
		Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(31, 13)
		Me.Label6.TabIndex = 6
		Me.Label6.Text = "Input"
		'
		'Scale_Input_1
		'
		Me.Scale_Input_1.DecimalPlaces = 2
		Me.Scale_Input_1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Scale_Input_1.Location = New System.Drawing.Point(77, 37)
		Me.Scale_Input_1.Margin = New System.Windows.Forms.Padding(2)
		Me.Scale_Input_1.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
		Me.Scale_Input_1.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
		Me.Scale_Input_1.Name = "Scale_Input_1"
		Me.Scale_Input_1.Size = New System.Drawing.Size(55, 20)
		Me.Scale_Input_1.TabIndex = 5
		Me.Scale_Input_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Scale_Reading_2
		'
		Me.Scale_Reading_2.DecimalPlaces = 1
		Me.Scale_Reading_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Scale_Reading_2.Location = New System.Drawing.Point(8, 65)
		Me.Scale_Reading_2.Margin = New System.Windows.Forms.Padding(2)
		Me.Scale_Reading_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
		Me.Scale_Reading_2.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
		Me.Scale_Reading_2.Name = "Scale_Reading_2"
		Me.Scale_Reading_2.Size = New System.Drawing.Size(53, 20)
		Me.Scale_Reading_2.TabIndex = 4
		Me.Scale_Reading_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(6, 18)
		Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(47, 13)
		Me.Label7.TabIndex = 3
		Me.Label7.Text = "Reading"
		'
		'Scale_Reading_1
		'
		Me.Scale_Reading_1.DecimalPlaces = 1
		Me.Scale_Reading_1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Scale_Reading_1.Location = New System.Drawing.Point(8, 37)
		Me.Scale_Reading_1.Margin = New System.Windows.Forms.Padding(2)
		Me.Scale_Reading_1.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
		Me.Scale_Reading_1.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
		Me.Scale_Reading_1.Name = "Scale_Reading_1"
		Me.Scale_Reading_1.Size = New System.Drawing.Size(53, 20)
		Me.Scale_Reading_1.TabIndex = 2
		Me.Scale_Reading_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(99, 132)
		Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(78, 13)
		Me.Label8.TabIndex = 16
		Me.Label8.Text = "Select Settings"
		'
		'Auxiliary_View_Select
		'
		Me.Auxiliary_View_Select.Location = New System.Drawing.Point(178, 132)
		Me.Auxiliary_View_Select.Margin = New System.Windows.Forms.Padding(2)
		Me.Auxiliary_View_Select.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
		Me.Auxiliary_View_Select.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
		Me.Auxiliary_View_Select.Name = "Auxiliary_View_Select"
		Me.Auxiliary_View_Select.Size = New System.Drawing.Size(40, 20)
		Me.Auxiliary_View_Select.TabIndex = 15
		Me.Auxiliary_View_Select.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Auxiliary_0_1
		'
		Me.Auxiliary_0_1.AutoSize = True
		Me.Auxiliary_0_1.Location = New System.Drawing.Point(33, 96)
		Me.Auxiliary_0_1.Margin = New System.Windows.Forms.Padding(2)
		Me.Auxiliary_0_1.Name = "Auxiliary_0_1"
		Me.Auxiliary_0_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Auxiliary_0_1.Size = New System.Drawing.Size(46, 17)
		Me.Auxiliary_0_1.TabIndex = 13
		Me.Auxiliary_0_1.TabStop = True
		Me.Auxiliary_0_1.Text = "1.0v"
		Me.Auxiliary_0_1.UseVisualStyleBackColor = True
		'
		'Auxiliary_0_10
		'
		Me.Auxiliary_0_10.AutoSize = True
		Me.Auxiliary_0_10.Location = New System.Drawing.Point(27, 74)
		Me.Auxiliary_0_10.Margin = New System.Windows.Forms.Padding(2)
		Me.Auxiliary_0_10.Name = "Auxiliary_0_10"
		Me.Auxiliary_0_10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Auxiliary_0_10.Size = New System.Drawing.Size(52, 17)
		Me.Auxiliary_0_10.TabIndex = 10
		Me.Auxiliary_0_10.TabStop = True
		Me.Auxiliary_0_10.Text = "10.0v"
		Me.Auxiliary_0_10.UseVisualStyleBackColor = True
		'
		'Auxiliary_4_20
		'
		Me.Auxiliary_4_20.AutoSize = True
		Me.Auxiliary_4_20.BackColor = System.Drawing.Color.Aqua
		Me.Auxiliary_4_20.Location = New System.Drawing.Point(14, 30)
		Me.Auxiliary_4_20.Margin = New System.Windows.Forms.Padding(2)
		Me.Auxiliary_4_20.Name = "Auxiliary_4_20"
		Me.Auxiliary_4_20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Auxiliary_4_20.Size = New System.Drawing.Size(64, 17)
		Me.Auxiliary_4_20.TabIndex = 9
		Me.Auxiliary_4_20.TabStop = True
		Me.Auxiliary_4_20.Text = "4-20 mA"
		Me.Auxiliary_4_20.UseVisualStyleBackColor = False
		'
		'Auxiliary_0_24
		'
		Me.Auxiliary_0_24.AutoSize = True
		Me.Auxiliary_0_24.Location = New System.Drawing.Point(14, 52)
		Me.Auxiliary_0_24.Margin = New System.Windows.Forms.Padding(2)
		Me.Auxiliary_0_24.Name = "Auxiliary_0_24"
		Me.Auxiliary_0_24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Auxiliary_0_24.Size = New System.Drawing.Size(64, 17)
		Me.Auxiliary_0_24.TabIndex = 8
		Me.Auxiliary_0_24.TabStop = True
		Me.Auxiliary_0_24.Text = "0-24 mA"
		Me.Auxiliary_0_24.UseVisualStyleBackColor = True
		'
		'Update_Button
		'
		Me.Update_Button.Location = New System.Drawing.Point(116, 197)
		Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
		Me.Update_Button.Name = "Update_Button"
		Me.Update_Button.Size = New System.Drawing.Size(54, 22)
		Me.Update_Button.TabIndex = 26
		Me.Update_Button.Text = "Update"
		Me.Update_Button.UseVisualStyleBackColor = True
		'
		'Refresh_Button
		'
		Me.Refresh_Button.Location = New System.Drawing.Point(191, 197)
		Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
		Me.Refresh_Button.Name = "Refresh_Button"
		Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
		Me.Refresh_Button.TabIndex = 25
		Me.Refresh_Button.Text = "Refresh"
		Me.Refresh_Button.UseVisualStyleBackColor = True
		'
		'AuxInput
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(254, 229)
		Me.Controls.Add(Me.Update_Button)
		Me.Controls.Add(Me.Refresh_Button)
		Me.Controls.Add(Me.Process_Group)
		Me.Margin = New System.Windows.Forms.Padding(2)
		Me.Name = "AuxInput"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Auxiliary Input"
		Me.Process_Group.ResumeLayout(False)
		Me.Process_Group.PerformLayout()
		Me.Manual_Box.ResumeLayout(False)
		Me.Manual_Box.PerformLayout()
		CType(Me.Scale_Input_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Scale_Input_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Scale_Reading_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Scale_Reading_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Auxiliary_View_Select, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Process_Group As System.Windows.Forms.GroupBox
	Friend WithEvents Manual_Box As System.Windows.Forms.GroupBox
	Friend WithEvents Scale_Input_2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Scale_Reading_2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Scale_Reading_1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Auxiliary_View_Select As System.Windows.Forms.NumericUpDown
	Friend WithEvents Auxiliary_0_1 As System.Windows.Forms.RadioButton
	Friend WithEvents Auxiliary_0_10 As System.Windows.Forms.RadioButton
	Friend WithEvents Auxiliary_4_20 As System.Windows.Forms.RadioButton
	Friend WithEvents Auxiliary_0_24 As System.Windows.Forms.RadioButton
	Friend WithEvents Update_Button As System.Windows.Forms.Button
	Friend WithEvents Refresh_Button As System.Windows.Forms.Button
	Friend WithEvents Scale_Input_1 As System.Windows.Forms.NumericUpDown

End Class

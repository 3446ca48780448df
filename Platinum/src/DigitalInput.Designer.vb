<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DigitalInput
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
		Me.Update_Button = New System.Windows.Forms.Button()
		Me.Refresh_Button = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.On_Delay_Time = New System.Windows.Forms.NumericUpDown()
		Me.Off_Delay_Time = New System.Windows.Forms.NumericUpDown()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.NormallyOpen = New System.Windows.Forms.RadioButton()
		Me.NormallyClosed = New System.Windows.Forms.RadioButton()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		CType(Me.On_Delay_Time, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Off_Delay_Time, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Update_Button
		'
		Me.Update_Button.Location = New System.Drawing.Point(44, 135)
		Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
		Me.Update_Button.Name = "Update_Button"
		Me.Update_Button.Size = New System.Drawing.Size(54, 22)
		Me.Update_Button.TabIndex = 26
		Me.Update_Button.Text = "Update"
		Me.Update_Button.UseVisualStyleBackColor = True
		'
		'Refresh_Button
		'
		Me.Refresh_Button.Location = New System.Drawing.Point(120, 135)
		Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
		Me.Refresh_Button.Name = "Refresh_Button"
		Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
		Me.Refresh_Button.TabIndex = 25
		Me.Refresh_Button.Text = "Refresh"
		Me.Refresh_Button.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Enabled = False
		Me.Label1.Location = New System.Drawing.Point(4, 33)
		Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(51, 13)
		Me.Label1.TabIndex = 27
		Me.Label1.Text = "On Delay"
		'
		'On_Delay_Time
		'
		Me.On_Delay_Time.Enabled = False
		Me.On_Delay_Time.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.On_Delay_Time.Location = New System.Drawing.Point(73, 32)
		Me.On_Delay_Time.Margin = New System.Windows.Forms.Padding(2)
		Me.On_Delay_Time.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.On_Delay_Time.Name = "On_Delay_Time"
		Me.On_Delay_Time.Size = New System.Drawing.Size(54, 20)
		Me.On_Delay_Time.TabIndex = 28
		Me.On_Delay_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.On_Delay_Time.Value = New Decimal(New Integer() {1, 0, 0, 65536})
		'
		'Off_Delay_Time
		'
		Me.Off_Delay_Time.Enabled = False
		Me.Off_Delay_Time.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Off_Delay_Time.Location = New System.Drawing.Point(73, 54)
		Me.Off_Delay_Time.Margin = New System.Windows.Forms.Padding(2)
		Me.Off_Delay_Time.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.Off_Delay_Time.Name = "Off_Delay_Time"
		Me.Off_Delay_Time.Size = New System.Drawing.Size(54, 20)
		Me.Off_Delay_Time.TabIndex = 30
		Me.Off_Delay_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Off_Delay_Time.Value = New Decimal(New Integer() {1, 0, 0, 65536})
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Enabled = False
		Me.Label2.Location = New System.Drawing.Point(4, 56)
		Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(51, 13)
		Me.Label2.TabIndex = 29
		Me.Label2.Text = "Off Delay"
		'
		'NormallyOpen
		'
		Me.NormallyOpen.AutoSize = True
		Me.NormallyOpen.Enabled = False
		Me.NormallyOpen.Location = New System.Drawing.Point(37, 84)
		Me.NormallyOpen.Margin = New System.Windows.Forms.Padding(2)
		Me.NormallyOpen.Name = "NormallyOpen"
		Me.NormallyOpen.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.NormallyOpen.Size = New System.Drawing.Size(47, 17)
		Me.NormallyOpen.TabIndex = 31
		Me.NormallyOpen.TabStop = True
		Me.NormallyOpen.Text = "N.O."
		Me.NormallyOpen.UseVisualStyleBackColor = True
		'
		'NormallyClosed
		'
		Me.NormallyClosed.AutoSize = True
		Me.NormallyClosed.Enabled = False
		Me.NormallyClosed.Location = New System.Drawing.Point(85, 84)
		Me.NormallyClosed.Margin = New System.Windows.Forms.Padding(2)
		Me.NormallyClosed.Name = "NormallyClosed"
		Me.NormallyClosed.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.NormallyClosed.Size = New System.Drawing.Size(46, 17)
		Me.NormallyClosed.TabIndex = 32
		Me.NormallyClosed.TabStop = True
		Me.NormallyClosed.Text = "N.C."
		Me.NormallyClosed.UseVisualStyleBackColor = True
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.NormallyClosed)
		Me.GroupBox1.Controls.Add(Me.NormallyOpen)
		Me.GroupBox1.Controls.Add(Me.Off_Delay_Time)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.On_Delay_Time)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Location = New System.Drawing.Point(9, 10)
		Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
		Me.GroupBox1.Size = New System.Drawing.Size(165, 115)
		Me.GroupBox1.TabIndex = 33
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Input 1"
		'
		'DigitalInput
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(183, 167)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Update_Button)
		Me.Controls.Add(Me.Refresh_Button)
		Me.Margin = New System.Windows.Forms.Padding(2)
		Me.Name = "DigitalInput"
		Me.Text = "Digital Input"
		CType(Me.On_Delay_Time, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Off_Delay_Time, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Update_Button As System.Windows.Forms.Button
	Friend WithEvents Refresh_Button As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents On_Delay_Time As System.Windows.Forms.NumericUpDown
	Friend WithEvents Off_Delay_Time As System.Windows.Forms.NumericUpDown
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents NormallyOpen As System.Windows.Forms.RadioButton
	Friend WithEvents NormallyClosed As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Manual_Control_Direct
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
        Me.Input_Select = New System.Windows.Forms.RadioButton()
        Me.Output_Select = New System.Windows.Forms.RadioButton()
        Me.Input_Display = New System.Windows.Forms.TextBox()
        Me.Disable_Select = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Input_Range = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Input_Slider = New System.Windows.Forms.TrackBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpOutputControl = New System.Windows.Forms.GroupBox()
        Me.cbOutputSelect = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Output_Slider = New System.Windows.Forms.TrackBar()
        Me.Output_Display = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpInputControl = New System.Windows.Forms.GroupBox()
        CType(Me.Input_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOutputControl.SuspendLayout()
        CType(Me.Output_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInputControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Input_Select
        '
        Me.Input_Select.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Select.AutoSize = True
        Me.Input_Select.Location = New System.Drawing.Point(65, 190)
        Me.Input_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Input_Select.Name = "Input_Select"
        Me.Input_Select.Size = New System.Drawing.Size(70, 17)
        Me.Input_Select.TabIndex = 3
        Me.Input_Select.TabStop = True
        Me.Input_Select.Text = "  INPUT  "
        Me.Input_Select.UseVisualStyleBackColor = True
        '
        'Output_Select
        '
        Me.Output_Select.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Output_Select.AutoSize = True
        Me.Output_Select.Location = New System.Drawing.Point(375, 190)
        Me.Output_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Select.Name = "Output_Select"
        Me.Output_Select.Size = New System.Drawing.Size(70, 17)
        Me.Output_Select.TabIndex = 2
        Me.Output_Select.TabStop = True
        Me.Output_Select.Text = "OUTPUT"
        Me.Output_Select.UseVisualStyleBackColor = True
        '
        'Input_Display
        '
        Me.Input_Display.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Display.Location = New System.Drawing.Point(30, 50)
        Me.Input_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Input_Display.Name = "Input_Display"
        Me.Input_Display.Size = New System.Drawing.Size(70, 20)
        Me.Input_Display.TabIndex = 6
        '
        'Disable_Select
        '
        Me.Disable_Select.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Disable_Select.AutoSize = True
        Me.Disable_Select.Checked = True
        Me.Disable_Select.Location = New System.Drawing.Point(234, 190)
        Me.Disable_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Disable_Select.Name = "Disable_Select"
        Me.Disable_Select.Size = New System.Drawing.Size(70, 17)
        Me.Disable_Select.TabIndex = 1
        Me.Disable_Select.TabStop = True
        Me.Disable_Select.Text = "DISABLE"
        Me.Disable_Select.UseVisualStyleBackColor = True
        '
        'Input_Range
        '
        Me.Input_Range.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Range.FormattingEnabled = True
        Me.Input_Range.Items.AddRange(New Object() {"+/- 100", "0 - 1000", "+/- 1000"})
        Me.Input_Range.Location = New System.Drawing.Point(115, 50)
        Me.Input_Range.Margin = New System.Windows.Forms.Padding(2)
        Me.Input_Range.Name = "Input_Range"
        Me.Input_Range.Size = New System.Drawing.Size(74, 21)
        Me.Input_Range.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(112, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Input Range"
        '
        'Input_Slider
        '
        Me.Input_Slider.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Slider.Location = New System.Drawing.Point(30, 85)
        Me.Input_Slider.Name = "Input_Slider"
        Me.Input_Slider.Size = New System.Drawing.Size(159, 45)
        Me.Input_Slider.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 35)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Input Value"
        '
        'grpOutputControl
        '
        Me.grpOutputControl.Controls.Add(Me.cbOutputSelect)
        Me.grpOutputControl.Controls.Add(Me.Label13)
        Me.grpOutputControl.Controls.Add(Me.Output_Slider)
        Me.grpOutputControl.Controls.Add(Me.Output_Display)
        Me.grpOutputControl.Controls.Add(Me.Label2)
        Me.grpOutputControl.Location = New System.Drawing.Point(277, 13)
        Me.grpOutputControl.Margin = New System.Windows.Forms.Padding(2)
        Me.grpOutputControl.Name = "grpOutputControl"
        Me.grpOutputControl.Padding = New System.Windows.Forms.Padding(2)
        Me.grpOutputControl.Size = New System.Drawing.Size(234, 161)
        Me.grpOutputControl.TabIndex = 11
        Me.grpOutputControl.TabStop = False
        Me.grpOutputControl.Text = "Manual Output Control"
        '
        'cbOutputSelect
        '
        Me.cbOutputSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOutputSelect.FormattingEnabled = True
        Me.cbOutputSelect.Location = New System.Drawing.Point(17, 47)
        Me.cbOutputSelect.Name = "cbOutputSelect"
        Me.cbOutputSelect.Size = New System.Drawing.Size(84, 21)
        Me.cbOutputSelect.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 31)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Output"
        '
        'Output_Slider
        '
        Me.Output_Slider.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Output_Slider.LargeChange = 1
        Me.Output_Slider.Location = New System.Drawing.Point(8, 84)
        Me.Output_Slider.Maximum = 100
        Me.Output_Slider.Name = "Output_Slider"
        Me.Output_Slider.Size = New System.Drawing.Size(218, 45)
        Me.Output_Slider.TabIndex = 28
        Me.Output_Slider.TickFrequency = 10
        '
        'Output_Display
        '
        Me.Output_Display.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Output_Display.Location = New System.Drawing.Point(133, 48)
        Me.Output_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Display.Name = "Output_Display"
        Me.Output_Display.Size = New System.Drawing.Size(82, 20)
        Me.Output_Display.TabIndex = 26
        Me.Output_Display.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Output Value"
        '
        'grpInputControl
        '
        Me.grpInputControl.Controls.Add(Me.Input_Slider)
        Me.grpInputControl.Controls.Add(Me.Label3)
        Me.grpInputControl.Controls.Add(Me.Label1)
        Me.grpInputControl.Controls.Add(Me.Input_Range)
        Me.grpInputControl.Controls.Add(Me.Input_Display)
        Me.grpInputControl.Location = New System.Drawing.Point(13, 13)
        Me.grpInputControl.Name = "grpInputControl"
        Me.grpInputControl.Size = New System.Drawing.Size(228, 156)
        Me.grpInputControl.TabIndex = 12
        Me.grpInputControl.TabStop = False
        Me.grpInputControl.Text = "Manual Input Control"
        '
        'Manual_Control_Direct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 237)
        Me.Controls.Add(Me.grpInputControl)
        Me.Controls.Add(Me.grpOutputControl)
        Me.Controls.Add(Me.Disable_Select)
        Me.Controls.Add(Me.Output_Select)
        Me.Controls.Add(Me.Input_Select)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Manual_Control_Direct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manual_Control_Direct"
        CType(Me.Input_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOutputControl.ResumeLayout(False)
        Me.grpOutputControl.PerformLayout()
        CType(Me.Output_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInputControl.ResumeLayout(False)
        Me.grpInputControl.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Input_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Input_Display As System.Windows.Forms.TextBox
    Friend WithEvents Disable_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Input_Range As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Input_Slider As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpOutputControl As System.Windows.Forms.GroupBox
    Friend WithEvents grpInputControl As System.Windows.Forms.GroupBox
    Friend WithEvents cbOutputSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Output_Slider As System.Windows.Forms.TrackBar
    Friend WithEvents Output_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Manual_Control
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
        Me.Output_Display = New System.Windows.Forms.TextBox()
        Me.Input_Display = New System.Windows.Forms.TextBox()
        Me.Disable_Select = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Input_Range = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Output_Slider = New System.Windows.Forms.TrackBar()
        Me.Input_Slider = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.Output_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Input_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Input_Select
        '
        Me.Input_Select.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Select.AutoSize = True
        Me.Input_Select.Location = New System.Drawing.Point(158, 143)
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
        Me.Output_Select.Location = New System.Drawing.Point(36, 143)
        Me.Output_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Select.Name = "Output_Select"
        Me.Output_Select.Size = New System.Drawing.Size(70, 17)
        Me.Output_Select.TabIndex = 2
        Me.Output_Select.TabStop = True
        Me.Output_Select.Text = "OUTPUT"
        Me.Output_Select.UseVisualStyleBackColor = True
        '
        'Output_Display
        '
        Me.Output_Display.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Output_Display.Location = New System.Drawing.Point(36, 42)
        Me.Output_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Display.Name = "Output_Display"
        Me.Output_Display.Size = New System.Drawing.Size(70, 20)
        Me.Output_Display.TabIndex = 5
        Me.Output_Display.TabStop = False
        '
        'Input_Display
        '
        Me.Input_Display.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Display.Location = New System.Drawing.Point(158, 42)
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
        Me.Disable_Select.Location = New System.Drawing.Point(270, 143)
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
        Me.Input_Range.Location = New System.Drawing.Point(243, 42)
        Me.Input_Range.Margin = New System.Windows.Forms.Padding(2)
        Me.Input_Range.Name = "Input_Range"
        Me.Input_Range.Size = New System.Drawing.Size(74, 21)
        Me.Input_Range.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(240, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Input Range"
        '
        'Output_Slider
        '
        Me.Output_Slider.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Output_Slider.Location = New System.Drawing.Point(25, 77)
        Me.Output_Slider.Maximum = 100
        Me.Output_Slider.Name = "Output_Slider"
        Me.Output_Slider.Size = New System.Drawing.Size(104, 45)
        Me.Output_Slider.TabIndex = 10
        Me.Output_Slider.TickFrequency = 10
        '
        'Input_Slider
        '
        Me.Input_Slider.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Input_Slider.Location = New System.Drawing.Point(158, 77)
        Me.Input_Slider.Name = "Input_Slider"
        Me.Input_Slider.Size = New System.Drawing.Size(159, 45)
        Me.Input_Slider.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Output Value"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(155, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Input Value"
        '
        'Manual_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 189)
        Me.Controls.Add(Me.Input_Slider)
        Me.Controls.Add(Me.Output_Slider)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Input_Range)
        Me.Controls.Add(Me.Disable_Select)
        Me.Controls.Add(Me.Input_Display)
        Me.Controls.Add(Me.Output_Display)
        Me.Controls.Add(Me.Output_Select)
        Me.Controls.Add(Me.Input_Select)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Manual_Control"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manual_Control"
        CType(Me.Output_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Input_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Input_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Display As System.Windows.Forms.TextBox
    Friend WithEvents Input_Display As System.Windows.Forms.TextBox
    Friend WithEvents Disable_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Input_Range As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Output_Slider As System.Windows.Forms.TrackBar
    Friend WithEvents Input_Slider As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class

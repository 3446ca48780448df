<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcessInput
    Inherits System.Windows.Forms.UserControl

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
        Me.Input_Settings = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Live_Input_2_Trigger = New System.Windows.Forms.CheckBox()
        Me.Live_Input_1_Trigger = New System.Windows.Forms.CheckBox()
        Me.Live_Input_2 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Live_Input_1 = New System.Windows.Forms.NumericUpDown()
        Me.Live_Reading_2 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Live_Reading_1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Manual_Input_2 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Manual_Input_1 = New System.Windows.Forms.NumericUpDown()
        Me.Manual_Reading_2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Manual_Reading_1 = New System.Windows.Forms.NumericUpDown()
        Me.Live_Button = New System.Windows.Forms.RadioButton()
        Me.Manual_Button = New System.Windows.Forms.RadioButton()
        Me.Input_Settings.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Live_Input_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Live_Input_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Live_Reading_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Live_Reading_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Manual_Input_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manual_Input_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manual_Reading_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Manual_Reading_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Input_Settings
        '
        Me.Input_Settings.Controls.Add(Me.GroupBox7)
        Me.Input_Settings.Controls.Add(Me.GroupBox6)
        Me.Input_Settings.Controls.Add(Me.Live_Button)
        Me.Input_Settings.Controls.Add(Me.Manual_Button)
        Me.Input_Settings.Location = New System.Drawing.Point(2, 2)
        Me.Input_Settings.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Input_Settings.Name = "Input_Settings"
        Me.Input_Settings.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Input_Settings.Size = New System.Drawing.Size(260, 221)
        Me.Input_Settings.TabIndex = 1
        Me.Input_Settings.TabStop = False
        Me.Input_Settings.Text = "Input"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Live_Input_2_Trigger)
        Me.GroupBox7.Controls.Add(Me.Live_Input_1_Trigger)
        Me.GroupBox7.Controls.Add(Me.Live_Input_2)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Live_Input_1)
        Me.GroupBox7.Controls.Add(Me.Live_Reading_2)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Live_Reading_1)
        Me.GroupBox7.Location = New System.Drawing.Point(74, 116)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(180, 98)
        Me.GroupBox7.TabIndex = 17
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Live Settings"
        '
        'Live_Input_2_Trigger
        '
        Me.Live_Input_2_Trigger.AutoSize = True
        Me.Live_Input_2_Trigger.Location = New System.Drawing.Point(128, 63)
        Me.Live_Input_2_Trigger.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Input_2_Trigger.Name = "Live_Input_2_Trigger"
        Me.Live_Input_2_Trigger.Size = New System.Drawing.Size(51, 17)
        Me.Live_Input_2_Trigger.TabIndex = 15
        Me.Live_Input_2_Trigger.Text = "Set 2"
        Me.Live_Input_2_Trigger.UseVisualStyleBackColor = True
        '
        'Live_Input_1_Trigger
        '
        Me.Live_Input_1_Trigger.AutoSize = True
        Me.Live_Input_1_Trigger.Location = New System.Drawing.Point(128, 35)
        Me.Live_Input_1_Trigger.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Input_1_Trigger.Name = "Live_Input_1_Trigger"
        Me.Live_Input_1_Trigger.Size = New System.Drawing.Size(51, 17)
        Me.Live_Input_1_Trigger.TabIndex = 14
        Me.Live_Input_1_Trigger.Text = "Set 1"
        Me.Live_Input_1_Trigger.UseVisualStyleBackColor = True
        '
        'Live_Input_2
        '
        Me.Live_Input_2.Location = New System.Drawing.Point(70, 63)
        Me.Live_Input_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Input_2.Name = "Live_Input_2"
        Me.Live_Input_2.Size = New System.Drawing.Size(44, 20)
        Me.Live_Input_2.TabIndex = 13
        Me.Live_Input_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(75, 15)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Input"
        '
        'Live_Input_1
        '
        Me.Live_Input_1.Location = New System.Drawing.Point(70, 35)
        Me.Live_Input_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Input_1.Name = "Live_Input_1"
        Me.Live_Input_1.Size = New System.Drawing.Size(44, 20)
        Me.Live_Input_1.TabIndex = 11
        Me.Live_Input_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Live_Reading_2
        '
        Me.Live_Reading_2.Location = New System.Drawing.Point(11, 63)
        Me.Live_Reading_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Reading_2.Name = "Live_Reading_2"
        Me.Live_Reading_2.Size = New System.Drawing.Size(44, 20)
        Me.Live_Reading_2.TabIndex = 10
        Me.Live_Reading_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Reading"
        '
        'Live_Reading_1
        '
        Me.Live_Reading_1.Location = New System.Drawing.Point(11, 35)
        Me.Live_Reading_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Reading_1.Name = "Live_Reading_1"
        Me.Live_Reading_1.Size = New System.Drawing.Size(44, 20)
        Me.Live_Reading_1.TabIndex = 8
        Me.Live_Reading_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Manual_Input_2)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Manual_Input_1)
        Me.GroupBox6.Controls.Add(Me.Manual_Reading_2)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Manual_Reading_1)
        Me.GroupBox6.Location = New System.Drawing.Point(74, 15)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(180, 98)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Manual Settings"
        '
        'Manual_Input_2
        '
        Me.Manual_Input_2.Location = New System.Drawing.Point(67, 65)
        Me.Manual_Input_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Manual_Input_2.Name = "Manual_Input_2"
        Me.Manual_Input_2.Size = New System.Drawing.Size(44, 20)
        Me.Manual_Input_2.TabIndex = 7
        Me.Manual_Input_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(72, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Input"
        '
        'Manual_Input_1
        '
        Me.Manual_Input_1.Location = New System.Drawing.Point(67, 37)
        Me.Manual_Input_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Manual_Input_1.Name = "Manual_Input_1"
        Me.Manual_Input_1.Size = New System.Drawing.Size(44, 20)
        Me.Manual_Input_1.TabIndex = 5
        Me.Manual_Input_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Manual_Reading_2
        '
        Me.Manual_Reading_2.Location = New System.Drawing.Point(8, 65)
        Me.Manual_Reading_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Manual_Reading_2.Name = "Manual_Reading_2"
        Me.Manual_Reading_2.Size = New System.Drawing.Size(44, 20)
        Me.Manual_Reading_2.TabIndex = 4
        Me.Manual_Reading_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Reading"
        '
        'Manual_Reading_1
        '
        Me.Manual_Reading_1.Location = New System.Drawing.Point(8, 37)
        Me.Manual_Reading_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Manual_Reading_1.Name = "Manual_Reading_1"
        Me.Manual_Reading_1.Size = New System.Drawing.Size(44, 20)
        Me.Manual_Reading_1.TabIndex = 2
        Me.Manual_Reading_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Live_Button
        '
        Me.Live_Button.AutoSize = True
        Me.Live_Button.Location = New System.Drawing.Point(20, 152)
        Me.Live_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Live_Button.Name = "Live_Button"
        Me.Live_Button.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Live_Button.Size = New System.Drawing.Size(45, 17)
        Me.Live_Button.TabIndex = 1
        Me.Live_Button.TabStop = True
        Me.Live_Button.Text = "Live"
        Me.Live_Button.UseVisualStyleBackColor = True
        '
        'Manual_Button
        '
        Me.Manual_Button.AutoSize = True
        Me.Manual_Button.Location = New System.Drawing.Point(4, 52)
        Me.Manual_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Manual_Button.Name = "Manual_Button"
        Me.Manual_Button.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Manual_Button.Size = New System.Drawing.Size(60, 17)
        Me.Manual_Button.TabIndex = 0
        Me.Manual_Button.TabStop = True
        Me.Manual_Button.Text = "Manual"
        Me.Manual_Button.UseVisualStyleBackColor = True
        '
        'ProcessInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Input_Settings)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "ProcessInput"
        Me.Size = New System.Drawing.Size(408, 383)
        Me.Input_Settings.ResumeLayout(false)
        Me.Input_Settings.PerformLayout
        Me.GroupBox7.ResumeLayout(false)
        Me.GroupBox7.PerformLayout
        CType(Me.Live_Input_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Live_Input_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Live_Reading_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Live_Reading_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox6.ResumeLayout(false)
        Me.GroupBox6.PerformLayout
        CType(Me.Manual_Input_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Manual_Input_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Manual_Reading_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Manual_Reading_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Input_Settings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Live_Input_2_Trigger As System.Windows.Forms.CheckBox
    Friend WithEvents Live_Input_1_Trigger As System.Windows.Forms.CheckBox
    Friend WithEvents Live_Input_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Live_Input_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Live_Reading_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Live_Reading_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Manual_Input_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Manual_Input_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Manual_Reading_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Manual_Reading_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Live_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Manual_Button As System.Windows.Forms.RadioButton

End Class

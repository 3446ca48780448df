<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputControl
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
        Me.Mode_Select = New System.Windows.Forms.ComboBox()
        Me.OutputMode = New System.Windows.Forms.Label()
        Me.Setpoint = New System.Windows.Forms.GroupBox()
        Me.Setpoint_2 = New System.Windows.Forms.RadioButton()
        Me.Setpoint_1 = New System.Windows.Forms.RadioButton()
        Me.Output_Deadband = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.On_Off_Options = New System.Windows.Forms.GroupBox()
        Me.Retransmission_Options = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Output_2 = New System.Windows.Forms.NumericUpDown()
        Me.Reading_2 = New System.Windows.Forms.NumericUpDown()
        Me.Output_1 = New System.Windows.Forms.NumericUpDown()
        Me.Reading_1 = New System.Windows.Forms.NumericUpDown()
        Me.Analog_Options = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Analog_Range = New System.Windows.Forms.ComboBox()
        Me.Digital_Options = New System.Windows.Forms.GroupBox()
        Me.Output_Cycle_Time = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Output_Info = New System.Windows.Forms.GroupBox()
        Me.Value_Display = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Type_Display = New System.Windows.Forms.TextBox()
        Me.Action_Options = New System.Windows.Forms.GroupBox()
        Me.Output_Action_Split = New System.Windows.Forms.RadioButton()
        Me.Output_Action_Direct = New System.Windows.Forms.RadioButton()
        Me.Output_Action_Reverse = New System.Windows.Forms.RadioButton()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.Setpoint.SuspendLayout()
        CType(Me.Output_Deadband, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.On_Off_Options.SuspendLayout()
        Me.Retransmission_Options.SuspendLayout()
        CType(Me.Output_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reading_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Output_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reading_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Analog_Options.SuspendLayout()
        Me.Digital_Options.SuspendLayout()
        CType(Me.Output_Cycle_Time, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Output_Info.SuspendLayout()
        Me.Action_Options.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mode_Select
        '
        Me.Mode_Select.FormattingEnabled = True
        Me.Mode_Select.Items.AddRange(New Object() {"OFF", "PID", "ON.OFF", "RETRANS", "ALARM 1", "ALARM 2  ", "RAMP ON (RE)", "SOAK ON (SE)", "SENSOR ERROR", "OPEN ERROR"})
        Me.Mode_Select.Location = New System.Drawing.Point(60, 41)
        Me.Mode_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Mode_Select.Name = "Mode_Select"
        Me.Mode_Select.Size = New System.Drawing.Size(90, 21)
        Me.Mode_Select.TabIndex = 1
        '
        'OutputMode
        '
        Me.OutputMode.AutoSize = True
        Me.OutputMode.Location = New System.Drawing.Point(14, 43)
        Me.OutputMode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.OutputMode.Name = "OutputMode"
        Me.OutputMode.Size = New System.Drawing.Size(34, 13)
        Me.OutputMode.TabIndex = 2
        Me.OutputMode.Text = "Mode"
        '
        'Setpoint
        '
        Me.Setpoint.Controls.Add(Me.Setpoint_2)
        Me.Setpoint.Controls.Add(Me.Setpoint_1)
        Me.Setpoint.Location = New System.Drawing.Point(0, 17)
        Me.Setpoint.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Setpoint.Name = "Setpoint"
        Me.Setpoint.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Setpoint.Size = New System.Drawing.Size(171, 45)
        Me.Setpoint.TabIndex = 7
        Me.Setpoint.TabStop = False
        Me.Setpoint.Text = "Setpoint"
        '
        'Setpoint_2
        '
        Me.Setpoint_2.AutoSize = True
        Me.Setpoint_2.Location = New System.Drawing.Point(92, 17)
        Me.Setpoint_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Setpoint_2.Name = "Setpoint_2"
        Me.Setpoint_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Setpoint_2.Size = New System.Drawing.Size(73, 17)
        Me.Setpoint_2.TabIndex = 4
        Me.Setpoint_2.TabStop = True
        Me.Setpoint_2.Text = "Setpoint 2"
        Me.Setpoint_2.UseVisualStyleBackColor = True
        '
        'Setpoint_1
        '
        Me.Setpoint_1.AutoSize = True
        Me.Setpoint_1.Location = New System.Drawing.Point(4, 17)
        Me.Setpoint_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Setpoint_1.Name = "Setpoint_1"
        Me.Setpoint_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Setpoint_1.Size = New System.Drawing.Size(73, 17)
        Me.Setpoint_1.TabIndex = 3
        Me.Setpoint_1.TabStop = True
        Me.Setpoint_1.Text = "Setpoint 1"
        Me.Setpoint_1.UseVisualStyleBackColor = True
        '
        'Output_Deadband
        '
        Me.Output_Deadband.DecimalPlaces = 1
        Me.Output_Deadband.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Output_Deadband.Location = New System.Drawing.Point(110, 64)
        Me.Output_Deadband.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Deadband.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Output_Deadband.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Output_Deadband.Name = "Output_Deadband"
        Me.Output_Deadband.Size = New System.Drawing.Size(56, 20)
        Me.Output_Deadband.TabIndex = 8
        Me.Output_Deadband.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Deadband"
        '
        'On_Off_Options
        '
        Me.On_Off_Options.BackColor = System.Drawing.SystemColors.Control
        Me.On_Off_Options.Controls.Add(Me.Label1)
        Me.On_Off_Options.Controls.Add(Me.Output_Deadband)
        Me.On_Off_Options.Controls.Add(Me.Setpoint)
        Me.On_Off_Options.Location = New System.Drawing.Point(4, 153)
        Me.On_Off_Options.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.On_Off_Options.Name = "On_Off_Options"
        Me.On_Off_Options.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.On_Off_Options.Size = New System.Drawing.Size(172, 90)
        Me.On_Off_Options.TabIndex = 10
        Me.On_Off_Options.TabStop = False
        Me.On_Off_Options.Text = "On-Off Options"
        '
        'Retransmission_Options
        '
        Me.Retransmission_Options.Controls.Add(Me.Label3)
        Me.Retransmission_Options.Controls.Add(Me.Label2)
        Me.Retransmission_Options.Controls.Add(Me.Output_2)
        Me.Retransmission_Options.Controls.Add(Me.Reading_2)
        Me.Retransmission_Options.Controls.Add(Me.Output_1)
        Me.Retransmission_Options.Controls.Add(Me.Reading_1)
        Me.Retransmission_Options.Location = New System.Drawing.Point(6, 297)
        Me.Retransmission_Options.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Retransmission_Options.Name = "Retransmission_Options"
        Me.Retransmission_Options.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Retransmission_Options.Size = New System.Drawing.Size(172, 81)
        Me.Retransmission_Options.TabIndex = 11
        Me.Retransmission_Options.TabStop = False
        Me.Retransmission_Options.Text = "Retransmission Scaling"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(106, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Output"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Reading"
        '
        'Output_2
        '
        Me.Output_2.DecimalPlaces = 2
        Me.Output_2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Output_2.Location = New System.Drawing.Point(108, 56)
        Me.Output_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Output_2.Name = "Output_2"
        Me.Output_2.Size = New System.Drawing.Size(56, 20)
        Me.Output_2.TabIndex = 12
        Me.Output_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reading_2
        '
        Me.Reading_2.DecimalPlaces = 1
        Me.Reading_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Reading_2.Location = New System.Drawing.Point(42, 56)
        Me.Reading_2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Reading_2.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Reading_2.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Reading_2.Name = "Reading_2"
        Me.Reading_2.Size = New System.Drawing.Size(56, 20)
        Me.Reading_2.TabIndex = 11
        Me.Reading_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Output_1
        '
        Me.Output_1.DecimalPlaces = 2
        Me.Output_1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Output_1.Location = New System.Drawing.Point(108, 33)
        Me.Output_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Output_1.Name = "Output_1"
        Me.Output_1.Size = New System.Drawing.Size(56, 20)
        Me.Output_1.TabIndex = 10
        Me.Output_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reading_1
        '
        Me.Reading_1.DecimalPlaces = 1
        Me.Reading_1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Reading_1.Location = New System.Drawing.Point(42, 33)
        Me.Reading_1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Reading_1.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Reading_1.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Reading_1.Name = "Reading_1"
        Me.Reading_1.Size = New System.Drawing.Size(56, 20)
        Me.Reading_1.TabIndex = 9
        Me.Reading_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Analog_Options
        '
        Me.Analog_Options.Controls.Add(Me.Label4)
        Me.Analog_Options.Controls.Add(Me.Analog_Range)
        Me.Analog_Options.Location = New System.Drawing.Point(6, 382)
        Me.Analog_Options.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Analog_Options.Name = "Analog_Options"
        Me.Analog_Options.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Analog_Options.Size = New System.Drawing.Size(172, 45)
        Me.Analog_Options.TabIndex = 12
        Me.Analog_Options.TabStop = False
        Me.Analog_Options.Text = "Analog Options"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Output Range"
        '
        'Analog_Range
        '
        Me.Analog_Range.FormattingEnabled = True
        Me.Analog_Range.Items.AddRange(New Object() {"0 - 10", "0 - 5", "0 - 20", "4 - 20", "0 - 24"})
        Me.Analog_Range.Location = New System.Drawing.Point(94, 17)
        Me.Analog_Range.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Analog_Range.Name = "Analog_Range"
        Me.Analog_Range.Size = New System.Drawing.Size(71, 21)
        Me.Analog_Range.TabIndex = 2
        '
        'Digital_Options
        '
        Me.Digital_Options.Controls.Add(Me.Output_Cycle_Time)
        Me.Digital_Options.Controls.Add(Me.Label5)
        Me.Digital_Options.Location = New System.Drawing.Point(4, 247)
        Me.Digital_Options.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Digital_Options.Name = "Digital_Options"
        Me.Digital_Options.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Digital_Options.Size = New System.Drawing.Size(172, 46)
        Me.Digital_Options.TabIndex = 13
        Me.Digital_Options.TabStop = False
        Me.Digital_Options.Text = "Digital Options"
        '
        'Output_Cycle_Time
        '
        Me.Output_Cycle_Time.DecimalPlaces = 1
        Me.Output_Cycle_Time.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Output_Cycle_Time.Location = New System.Drawing.Point(108, 17)
        Me.Output_Cycle_Time.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Cycle_Time.Maximum = New Decimal(New Integer() {1999, 0, 0, 65536})
        Me.Output_Cycle_Time.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Output_Cycle_Time.Name = "Output_Cycle_Time"
        Me.Output_Cycle_Time.Size = New System.Drawing.Size(56, 20)
        Me.Output_Cycle_Time.TabIndex = 11
        Me.Output_Cycle_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Output_Cycle_Time.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Cycle Time"
        '
        'Output_Info
        '
        Me.Output_Info.Controls.Add(Me.Value_Display)
        Me.Output_Info.Controls.Add(Me.Label6)
        Me.Output_Info.Controls.Add(Me.Type_Display)
        Me.Output_Info.Controls.Add(Me.OutputMode)
        Me.Output_Info.Controls.Add(Me.Mode_Select)
        Me.Output_Info.Location = New System.Drawing.Point(4, 2)
        Me.Output_Info.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Info.Name = "Output_Info"
        Me.Output_Info.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Info.Size = New System.Drawing.Size(172, 93)
        Me.Output_Info.TabIndex = 14
        Me.Output_Info.TabStop = False
        Me.Output_Info.Text = "Output.x"
        '
        'Value_Display
        '
        Me.Value_Display.Location = New System.Drawing.Point(60, 65)
        Me.Value_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Value_Display.Name = "Value_Display"
        Me.Value_Display.Size = New System.Drawing.Size(90, 20)
        Me.Value_Display.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 67)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Value"
        '
        'Type_Display
        '
        Me.Type_Display.Enabled = False
        Me.Type_Display.Location = New System.Drawing.Point(60, 17)
        Me.Type_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Type_Display.Name = "Type_Display"
        Me.Type_Display.Size = New System.Drawing.Size(90, 20)
        Me.Type_Display.TabIndex = 14
        '
        'Action_Options
        '
        Me.Action_Options.Controls.Add(Me.Output_Action_Split)
        Me.Action_Options.Controls.Add(Me.Output_Action_Direct)
        Me.Action_Options.Controls.Add(Me.Output_Action_Reverse)
        Me.Action_Options.Location = New System.Drawing.Point(4, 100)
        Me.Action_Options.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Action_Options.Name = "Action_Options"
        Me.Action_Options.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Action_Options.Size = New System.Drawing.Size(171, 49)
        Me.Action_Options.TabIndex = 19
        Me.Action_Options.TabStop = False
        Me.Action_Options.Text = "Output Action"
        '
        'Output_Action_Split
        '
        Me.Output_Action_Split.AutoSize = True
        Me.Output_Action_Split.Location = New System.Drawing.Point(112, 10)
        Me.Output_Action_Split.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Action_Split.Name = "Output_Action_Split"
        Me.Output_Action_Split.Size = New System.Drawing.Size(65, 30)
        Me.Output_Action_Split.TabIndex = 2
        Me.Output_Action_Split.TabStop = True
        Me.Output_Action_Split.Text = "Reverse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Direct"
        Me.Output_Action_Split.UseVisualStyleBackColor = True
        '
        'Output_Action_Direct
        '
        Me.Output_Action_Direct.AutoSize = True
        Me.Output_Action_Direct.Location = New System.Drawing.Point(64, 17)
        Me.Output_Action_Direct.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Action_Direct.Name = "Output_Action_Direct"
        Me.Output_Action_Direct.Size = New System.Drawing.Size(53, 17)
        Me.Output_Action_Direct.TabIndex = 1
        Me.Output_Action_Direct.TabStop = True
        Me.Output_Action_Direct.Text = "Direct"
        Me.Output_Action_Direct.UseVisualStyleBackColor = True
        '
        'Output_Action_Reverse
        '
        Me.Output_Action_Reverse.AutoSize = True
        Me.Output_Action_Reverse.Location = New System.Drawing.Point(3, 17)
        Me.Output_Action_Reverse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Output_Action_Reverse.Name = "Output_Action_Reverse"
        Me.Output_Action_Reverse.Size = New System.Drawing.Size(65, 17)
        Me.Output_Action_Reverse.TabIndex = 0
        Me.Output_Action_Reverse.TabStop = True
        Me.Output_Action_Reverse.Text = "Reverse"
        Me.Output_Action_Reverse.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(116, 439)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 20
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(48, 439)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(56, 22)
        Me.Update_Button.TabIndex = 21
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'OutputControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Update_Button)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.Action_Options)
        Me.Controls.Add(Me.On_Off_Options)
        Me.Controls.Add(Me.Analog_Options)
        Me.Controls.Add(Me.Retransmission_Options)
        Me.Controls.Add(Me.Digital_Options)
        Me.Controls.Add(Me.Output_Info)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "OutputControl"
        Me.Size = New System.Drawing.Size(181, 478)
        Me.Setpoint.ResumeLayout(False)
        Me.Setpoint.PerformLayout()
        CType(Me.Output_Deadband, System.ComponentModel.ISupportInitialize).EndInit()
        Me.On_Off_Options.ResumeLayout(False)
        Me.On_Off_Options.PerformLayout()
        Me.Retransmission_Options.ResumeLayout(False)
        Me.Retransmission_Options.PerformLayout()
        CType(Me.Output_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reading_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Output_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reading_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Analog_Options.ResumeLayout(False)
        Me.Analog_Options.PerformLayout()
        Me.Digital_Options.ResumeLayout(False)
        Me.Digital_Options.PerformLayout()
        CType(Me.Output_Cycle_Time, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Output_Info.ResumeLayout(False)
        Me.Output_Info.PerformLayout()
        Me.Action_Options.ResumeLayout(False)
        Me.Action_Options.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Mode_Select As System.Windows.Forms.ComboBox
    Friend WithEvents OutputMode As System.Windows.Forms.Label
    Friend WithEvents Setpoint As System.Windows.Forms.GroupBox
    Friend WithEvents Setpoint_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Setpoint_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Deadband As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents On_Off_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Retransmission_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Output_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Reading_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Output_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Reading_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Analog_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Analog_Range As System.Windows.Forms.ComboBox
    Friend WithEvents Digital_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Output_Cycle_Time As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Output_Info As System.Windows.Forms.GroupBox
    Friend WithEvents Type_Display As System.Windows.Forms.TextBox
    Friend WithEvents Value_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Action_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Output_Action_Split As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Action_Direct As System.Windows.Forms.RadioButton
    Friend WithEvents Output_Action_Reverse As System.Windows.Forms.RadioButton
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Update_Button As System.Windows.Forms.Button

End Class

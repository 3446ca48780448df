<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIDControl
    Inherits ScaledUserControl

    'PIDControl overrides dispose to clean up the component list.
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
         Me.Update_Button = New System.Windows.Forms.Button()
         Me.Refresh_Button = New System.Windows.Forms.Button()
         Me.PID_1_Group = New System.Windows.Forms.GroupBox()
         Me.GroupBox4 = New System.Windows.Forms.GroupBox()
         Me.Button1 = New System.Windows.Forms.Button()
         Me.lbMsg = New System.Windows.Forms.Label()
         Me.btnAutoTuneIndicator = New System.Windows.Forms.Button()
         Me.Label4 = New System.Windows.Forms.Label()
         Me.Proportional_Gain_Display = New System.Windows.Forms.NumericUpDown()
         Me.Label7 = New System.Windows.Forms.Label()
         Me.Derivative_Gain = New System.Windows.Forms.Label()
         Me.MaxRate_Display = New System.Windows.Forms.NumericUpDown()
         Me.Derivative_Gain_Display = New System.Windows.Forms.NumericUpDown()
         Me.Integral_Gain = New System.Windows.Forms.Label()
         Me.Integral_Gain_Display = New System.Windows.Forms.NumericUpDown()
         Me.PID_1_AutoTune_Button = New System.Windows.Forms.Button()
         Me.Label1 = New System.Windows.Forms.Label()
         Me.Autotune_Timeout_Display = New System.Windows.Forms.NumericUpDown()
         Me.GroupBox2 = New System.Windows.Forms.GroupBox()
         Me.GroupBox3 = New System.Windows.Forms.GroupBox()
         Me.Label8 = New System.Windows.Forms.Label()
         Me.Label3 = New System.Windows.Forms.Label()
         Me.Label5 = New System.Windows.Forms.Label()
         Me.Relative_Cool_Gain = New System.Windows.Forms.NumericUpDown()
         Me.Maximum_Display = New System.Windows.Forms.NumericUpDown()
         Me.Label6 = New System.Windows.Forms.Label()
         Me.Label2 = New System.Windows.Forms.Label()
         Me.Minimum_Display = New System.Windows.Forms.NumericUpDown()
         Me.Deadband = New System.Windows.Forms.NumericUpDown()
         Me.Control_Offset = New System.Windows.Forms.NumericUpDown()
         Me.GroupBox1 = New System.Windows.Forms.GroupBox()
         Me.Reverse_Direct_Action = New System.Windows.Forms.RadioButton()
         Me.Direct_Action = New System.Windows.Forms.RadioButton()
         Me.Reverse_Action = New System.Windows.Forms.RadioButton()
         Me.PID_1_Adaptive_Control_Button = New System.Windows.Forms.CheckBox()
         Me.Program_Label = New System.Windows.Forms.Label()
         Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
         Me.PID_1_Group.SuspendLayout()
         Me.GroupBox4.SuspendLayout()
         CType(Me.Proportional_Gain_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.MaxRate_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Derivative_Gain_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Integral_Gain_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Autotune_Timeout_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.GroupBox2.SuspendLayout()
         Me.GroupBox3.SuspendLayout()
         CType(Me.Relative_Cool_Gain, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Maximum_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Minimum_Display, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Deadband, System.ComponentModel.ISupportInitialize).BeginInit()
         CType(Me.Control_Offset, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.GroupBox1.SuspendLayout()
         Me.SuspendLayout()
         '
         'Update_Button
         '
         Me.Update_Button.Location = New System.Drawing.Point(198, 373)
         Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
         Me.Update_Button.Name = "Update_Button"
         Me.Update_Button.Size = New System.Drawing.Size(54, 22)
         Me.Update_Button.TabIndex = 20
         Me.Update_Button.Text = "Update"
         Me.Update_Button.UseVisualStyleBackColor = True
         Me.Update_Button.Visible = False
         '
         'Refresh_Button
         '
         Me.Refresh_Button.Location = New System.Drawing.Point(256, 373)
         Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
         Me.Refresh_Button.Name = "Refresh_Button"
         Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
         Me.Refresh_Button.TabIndex = 19
         Me.Refresh_Button.Text = "Refresh"
         Me.Refresh_Button.UseVisualStyleBackColor = True
         '
         'PID_1_Group
         '
         Me.PID_1_Group.Controls.Add(Me.GroupBox4)
         Me.PID_1_Group.Controls.Add(Me.GroupBox2)
         Me.PID_1_Group.Location = New System.Drawing.Point(2, 0)
         Me.PID_1_Group.Margin = New System.Windows.Forms.Padding(2)
         Me.PID_1_Group.Name = "PID_1_Group"
         Me.PID_1_Group.Padding = New System.Windows.Forms.Padding(2)
         Me.PID_1_Group.Size = New System.Drawing.Size(329, 368)
         Me.PID_1_Group.TabIndex = 36
         Me.PID_1_Group.TabStop = False
         Me.PID_1_Group.Text = "PID 1"
         '
         'GroupBox4
         '
         Me.GroupBox4.Controls.Add(Me.Button1)
         Me.GroupBox4.Controls.Add(Me.lbMsg)
         Me.GroupBox4.Controls.Add(Me.btnAutoTuneIndicator)
         Me.GroupBox4.Controls.Add(Me.Label4)
         Me.GroupBox4.Controls.Add(Me.Proportional_Gain_Display)
         Me.GroupBox4.Controls.Add(Me.Label7)
         Me.GroupBox4.Controls.Add(Me.Derivative_Gain)
         Me.GroupBox4.Controls.Add(Me.MaxRate_Display)
         Me.GroupBox4.Controls.Add(Me.Derivative_Gain_Display)
         Me.GroupBox4.Controls.Add(Me.Integral_Gain)
         Me.GroupBox4.Controls.Add(Me.Integral_Gain_Display)
         Me.GroupBox4.Controls.Add(Me.PID_1_AutoTune_Button)
         Me.GroupBox4.Controls.Add(Me.Label1)
         Me.GroupBox4.Controls.Add(Me.Autotune_Timeout_Display)
         Me.GroupBox4.Location = New System.Drawing.Point(4, 223)
         Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
         Me.GroupBox4.Name = "GroupBox4"
         Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
         Me.GroupBox4.Size = New System.Drawing.Size(307, 141)
         Me.GroupBox4.TabIndex = 32
         Me.GroupBox4.TabStop = False
         Me.GroupBox4.Text = "Tuning"
         '
         'Button1
         '
         Me.Button1.Location = New System.Drawing.Point(197, 112)
         Me.Button1.Margin = New System.Windows.Forms.Padding(2)
         Me.Button1.Name = "Button1"
         Me.Button1.Size = New System.Drawing.Size(98, 19)
         Me.Button1.TabIndex = 34
         Me.Button1.Text = "Clear Integral"
         Me.Button1.UseVisualStyleBackColor = True
         '
         'lbMsg
         '
         Me.lbMsg.ForeColor = System.Drawing.SystemColors.ControlText
         Me.lbMsg.Location = New System.Drawing.Point(193, 57)
         Me.lbMsg.Name = "lbMsg"
         Me.lbMsg.Size = New System.Drawing.Size(102, 49)
         Me.lbMsg.TabIndex = 33
         Me.lbMsg.Text = "Not able to tune, please change set point and try again"
         Me.lbMsg.Visible = False
         '
         'btnAutoTuneIndicator
         '
         Me.btnAutoTuneIndicator.BackColor = System.Drawing.Color.Yellow
         Me.btnAutoTuneIndicator.Location = New System.Drawing.Point(195, 61)
         Me.btnAutoTuneIndicator.Name = "btnAutoTuneIndicator"
         Me.btnAutoTuneIndicator.Size = New System.Drawing.Size(25, 22)
         Me.btnAutoTuneIndicator.TabIndex = 32
         Me.btnAutoTuneIndicator.UseVisualStyleBackColor = False
         Me.btnAutoTuneIndicator.Visible = False
         '
         'Label4
         '
         Me.Label4.AutoSize = True
         Me.Label4.Location = New System.Drawing.Point(10, 20)
         Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label4.Name = "Label4"
         Me.Label4.Size = New System.Drawing.Size(104, 13)
         Me.Label4.TabIndex = 31
         Me.Label4.Text = "Proportional Gain (P)"
         '
         'Proportional_Gain_Display
         '
         Me.Proportional_Gain_Display.DecimalPlaces = 3
         Me.Proportional_Gain_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Proportional_Gain_Display.Location = New System.Drawing.Point(122, 20)
         Me.Proportional_Gain_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Proportional_Gain_Display.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
         Me.Proportional_Gain_Display.Name = "Proportional_Gain_Display"
         Me.Proportional_Gain_Display.Size = New System.Drawing.Size(62, 20)
         Me.Proportional_Gain_Display.TabIndex = 30
         Me.Proportional_Gain_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Label7
         '
         Me.Label7.AutoSize = True
         Me.Label7.Location = New System.Drawing.Point(11, 88)
         Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label7.Name = "Label7"
         Me.Label7.Size = New System.Drawing.Size(83, 13)
         Me.Label7.TabIndex = 29
         Me.Label7.Text = "Max Rate (/min)"
         '
         'Derivative_Gain
         '
         Me.Derivative_Gain.AutoSize = True
         Me.Derivative_Gain.Location = New System.Drawing.Point(11, 66)
         Me.Derivative_Gain.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Derivative_Gain.Name = "Derivative_Gain"
         Me.Derivative_Gain.Size = New System.Drawing.Size(97, 13)
         Me.Derivative_Gain.TabIndex = 29
         Me.Derivative_Gain.Text = "Derivative Gain (D)"
         '
         'MaxRate_Display
         '
         Me.MaxRate_Display.DecimalPlaces = 3
         Me.MaxRate_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.MaxRate_Display.Location = New System.Drawing.Point(122, 86)
         Me.MaxRate_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.MaxRate_Display.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
         Me.MaxRate_Display.Name = "MaxRate_Display"
         Me.MaxRate_Display.Size = New System.Drawing.Size(62, 20)
         Me.MaxRate_Display.TabIndex = 28
         Me.MaxRate_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Derivative_Gain_Display
         '
         Me.Derivative_Gain_Display.DecimalPlaces = 3
         Me.Derivative_Gain_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Derivative_Gain_Display.Location = New System.Drawing.Point(122, 63)
         Me.Derivative_Gain_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Derivative_Gain_Display.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
         Me.Derivative_Gain_Display.Name = "Derivative_Gain_Display"
         Me.Derivative_Gain_Display.Size = New System.Drawing.Size(62, 20)
         Me.Derivative_Gain_Display.TabIndex = 28
         Me.Derivative_Gain_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Integral_Gain
         '
         Me.Integral_Gain.AutoSize = True
         Me.Integral_Gain.Location = New System.Drawing.Point(11, 43)
         Me.Integral_Gain.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Integral_Gain.Name = "Integral_Gain"
         Me.Integral_Gain.Size = New System.Drawing.Size(79, 13)
         Me.Integral_Gain.TabIndex = 27
         Me.Integral_Gain.Text = "Integral Gain (I)"
         '
         'Integral_Gain_Display
         '
         Me.Integral_Gain_Display.DecimalPlaces = 3
         Me.Integral_Gain_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Integral_Gain_Display.Location = New System.Drawing.Point(122, 41)
         Me.Integral_Gain_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Integral_Gain_Display.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
         Me.Integral_Gain_Display.Name = "Integral_Gain_Display"
         Me.Integral_Gain_Display.Size = New System.Drawing.Size(62, 20)
         Me.Integral_Gain_Display.TabIndex = 26
         Me.Integral_Gain_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'PID_1_AutoTune_Button
         '
         Me.PID_1_AutoTune_Button.Location = New System.Drawing.Point(195, 15)
         Me.PID_1_AutoTune_Button.Margin = New System.Windows.Forms.Padding(2)
         Me.PID_1_AutoTune_Button.Name = "PID_1_AutoTune_Button"
         Me.PID_1_AutoTune_Button.Size = New System.Drawing.Size(98, 40)
         Me.PID_1_AutoTune_Button.TabIndex = 24
         Me.PID_1_AutoTune_Button.Text = "Auto Tune"
         Me.PID_1_AutoTune_Button.UseVisualStyleBackColor = True
         '
         'Label1
         '
         Me.Label1.AutoSize = True
         Me.Label1.Location = New System.Drawing.Point(9, 115)
         Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label1.Name = "Label1"
         Me.Label1.Size = New System.Drawing.Size(105, 13)
         Me.Label1.TabIndex = 3
         Me.Label1.Text = "Autotune Timeout (s)"
         '
         'Autotune_Timeout_Display
         '
         Me.Autotune_Timeout_Display.Location = New System.Drawing.Point(121, 114)
         Me.Autotune_Timeout_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Autotune_Timeout_Display.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
         Me.Autotune_Timeout_Display.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
         Me.Autotune_Timeout_Display.Name = "Autotune_Timeout_Display"
         Me.Autotune_Timeout_Display.Size = New System.Drawing.Size(62, 20)
         Me.Autotune_Timeout_Display.TabIndex = 2
         Me.Autotune_Timeout_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         Me.Autotune_Timeout_Display.Value = New Decimal(New Integer() {10, 0, 0, 0})
         '
         'GroupBox2
         '
         Me.GroupBox2.Controls.Add(Me.GroupBox3)
         Me.GroupBox2.Controls.Add(Me.GroupBox1)
         Me.GroupBox2.Controls.Add(Me.PID_1_Adaptive_Control_Button)
         Me.GroupBox2.Location = New System.Drawing.Point(4, 17)
         Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
         Me.GroupBox2.Name = "GroupBox2"
         Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
         Me.GroupBox2.Size = New System.Drawing.Size(312, 202)
         Me.GroupBox2.TabIndex = 25
         Me.GroupBox2.TabStop = False
         Me.GroupBox2.Text = "                                                                                                                                                                                  "
         '
         'GroupBox3
         '
         Me.GroupBox3.Controls.Add(Me.Label8)
         Me.GroupBox3.Controls.Add(Me.Label3)
         Me.GroupBox3.Controls.Add(Me.Label5)
         Me.GroupBox3.Controls.Add(Me.Relative_Cool_Gain)
         Me.GroupBox3.Controls.Add(Me.Maximum_Display)
         Me.GroupBox3.Controls.Add(Me.Label6)
         Me.GroupBox3.Controls.Add(Me.Label2)
         Me.GroupBox3.Controls.Add(Me.Minimum_Display)
         Me.GroupBox3.Controls.Add(Me.Deadband)
         Me.GroupBox3.Controls.Add(Me.Control_Offset)
         Me.GroupBox3.Location = New System.Drawing.Point(4, 18)
         Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
         Me.GroupBox3.Name = "GroupBox3"
         Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
         Me.GroupBox3.Size = New System.Drawing.Size(187, 142)
         Me.GroupBox3.TabIndex = 37
         Me.GroupBox3.TabStop = False
         Me.GroupBox3.Text = "Bounds"
         '
         'Label8
         '
         Me.Label8.AutoSize = True
         Me.Label8.Location = New System.Drawing.Point(6, 68)
         Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label8.Name = "Label8"
         Me.Label8.Size = New System.Drawing.Size(88, 13)
         Me.Label8.TabIndex = 40
         Me.Label8.Text = "Control Offset (%)"
         '
         'Label3
         '
         Me.Label3.AutoSize = True
         Me.Label3.Location = New System.Drawing.Point(6, 46)
         Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label3.Name = "Label3"
         Me.Label3.Size = New System.Drawing.Size(93, 13)
         Me.Label3.TabIndex = 35
         Me.Label3.Text = "Maximum High (%)"
         '
         'Label5
         '
         Me.Label5.AutoSize = True
         Me.Label5.Location = New System.Drawing.Point(6, 112)
         Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label5.Name = "Label5"
         Me.Label5.Size = New System.Drawing.Size(95, 13)
         Me.Label5.TabIndex = 37
         Me.Label5.Text = "Relative Cool Gain"
         '
         'Relative_Cool_Gain
         '
         Me.Relative_Cool_Gain.DecimalPlaces = 1
         Me.Relative_Cool_Gain.Enabled = False
         Me.Relative_Cool_Gain.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Relative_Cool_Gain.Location = New System.Drawing.Point(116, 110)
         Me.Relative_Cool_Gain.Margin = New System.Windows.Forms.Padding(2)
         Me.Relative_Cool_Gain.Name = "Relative_Cool_Gain"
         Me.Relative_Cool_Gain.Size = New System.Drawing.Size(62, 20)
         Me.Relative_Cool_Gain.TabIndex = 33
         Me.Relative_Cool_Gain.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Maximum_Display
         '
         Me.Maximum_Display.DecimalPlaces = 1
         Me.Maximum_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Maximum_Display.Location = New System.Drawing.Point(116, 44)
         Me.Maximum_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Maximum_Display.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
         Me.Maximum_Display.Name = "Maximum_Display"
         Me.Maximum_Display.Size = New System.Drawing.Size(62, 20)
         Me.Maximum_Display.TabIndex = 34
         Me.Maximum_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Label6
         '
         Me.Label6.AutoSize = True
         Me.Label6.Location = New System.Drawing.Point(6, 89)
         Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label6.Name = "Label6"
         Me.Label6.Size = New System.Drawing.Size(70, 13)
         Me.Label6.TabIndex = 38
         Me.Label6.Text = "Deadband (°)"
         '
         'Label2
         '
         Me.Label2.AutoSize = True
         Me.Label2.Location = New System.Drawing.Point(6, 24)
         Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Label2.Name = "Label2"
         Me.Label2.Size = New System.Drawing.Size(88, 13)
         Me.Label2.TabIndex = 33
         Me.Label2.Text = "Minimum Low (%)"
         '
         'Minimum_Display
         '
         Me.Minimum_Display.DecimalPlaces = 1
         Me.Minimum_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Minimum_Display.Location = New System.Drawing.Point(116, 22)
         Me.Minimum_Display.Margin = New System.Windows.Forms.Padding(2)
         Me.Minimum_Display.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
         Me.Minimum_Display.Name = "Minimum_Display"
         Me.Minimum_Display.Size = New System.Drawing.Size(62, 20)
         Me.Minimum_Display.TabIndex = 32
         Me.Minimum_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Deadband
         '
         Me.Deadband.DecimalPlaces = 1
         Me.Deadband.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Deadband.Location = New System.Drawing.Point(116, 88)
         Me.Deadband.Margin = New System.Windows.Forms.Padding(2)
         Me.Deadband.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
         Me.Deadband.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
         Me.Deadband.Name = "Deadband"
         Me.Deadband.Size = New System.Drawing.Size(62, 20)
         Me.Deadband.TabIndex = 35
         Me.Deadband.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'Control_Offset
         '
         Me.Control_Offset.DecimalPlaces = 1
         Me.Control_Offset.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
         Me.Control_Offset.Location = New System.Drawing.Point(116, 67)
         Me.Control_Offset.Margin = New System.Windows.Forms.Padding(2)
         Me.Control_Offset.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
         Me.Control_Offset.Name = "Control_Offset"
         Me.Control_Offset.Size = New System.Drawing.Size(62, 20)
         Me.Control_Offset.TabIndex = 34
         Me.Control_Offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
         '
         'GroupBox1
         '
         Me.GroupBox1.Controls.Add(Me.Reverse_Direct_Action)
         Me.GroupBox1.Controls.Add(Me.Direct_Action)
         Me.GroupBox1.Controls.Add(Me.Reverse_Action)
         Me.GroupBox1.Location = New System.Drawing.Point(195, 17)
         Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
         Me.GroupBox1.Name = "GroupBox1"
         Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
         Me.GroupBox1.Size = New System.Drawing.Size(112, 143)
         Me.GroupBox1.TabIndex = 36
         Me.GroupBox1.TabStop = False
         Me.GroupBox1.Text = "Action"
         '
         'Reverse_Direct_Action
         '
         Me.Reverse_Direct_Action.AutoSize = True
         Me.Reverse_Direct_Action.Location = New System.Drawing.Point(5, 64)
         Me.Reverse_Direct_Action.Margin = New System.Windows.Forms.Padding(2)
         Me.Reverse_Direct_Action.Name = "Reverse_Direct_Action"
         Me.Reverse_Direct_Action.RightToLeft = System.Windows.Forms.RightToLeft.Yes
         Me.Reverse_Direct_Action.Size = New System.Drawing.Size(98, 17)
         Me.Reverse_Direct_Action.TabIndex = 6
         Me.Reverse_Direct_Action.TabStop = True
         Me.Reverse_Direct_Action.Text = "Reverse/Direct"
         Me.Reverse_Direct_Action.UseVisualStyleBackColor = True
         '
         'Direct_Action
         '
         Me.Direct_Action.AutoSize = True
         Me.Direct_Action.Location = New System.Drawing.Point(50, 43)
         Me.Direct_Action.Margin = New System.Windows.Forms.Padding(2)
         Me.Direct_Action.Name = "Direct_Action"
         Me.Direct_Action.RightToLeft = System.Windows.Forms.RightToLeft.Yes
         Me.Direct_Action.Size = New System.Drawing.Size(53, 17)
         Me.Direct_Action.TabIndex = 5
         Me.Direct_Action.TabStop = True
         Me.Direct_Action.Text = "Direct"
         Me.Direct_Action.UseVisualStyleBackColor = True
         '
         'Reverse_Action
         '
         Me.Reverse_Action.AutoSize = True
         Me.Reverse_Action.Location = New System.Drawing.Point(38, 21)
         Me.Reverse_Action.Margin = New System.Windows.Forms.Padding(2)
         Me.Reverse_Action.Name = "Reverse_Action"
         Me.Reverse_Action.RightToLeft = System.Windows.Forms.RightToLeft.Yes
         Me.Reverse_Action.Size = New System.Drawing.Size(65, 17)
         Me.Reverse_Action.TabIndex = 4
         Me.Reverse_Action.TabStop = True
         Me.Reverse_Action.Text = "Reverse"
         Me.Reverse_Action.UseVisualStyleBackColor = True
         '
         'PID_1_Adaptive_Control_Button
         '
         Me.PID_1_Adaptive_Control_Button.AutoSize = True
         Me.PID_1_Adaptive_Control_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.PID_1_Adaptive_Control_Button.Location = New System.Drawing.Point(4, 177)
         Me.PID_1_Adaptive_Control_Button.Margin = New System.Windows.Forms.Padding(2)
         Me.PID_1_Adaptive_Control_Button.Name = "PID_1_Adaptive_Control_Button"
         Me.PID_1_Adaptive_Control_Button.RightToLeft = System.Windows.Forms.RightToLeft.Yes
         Me.PID_1_Adaptive_Control_Button.Size = New System.Drawing.Size(179, 21)
         Me.PID_1_Adaptive_Control_Button.TabIndex = 6
         Me.PID_1_Adaptive_Control_Button.Text = "Adaptive Control Enable"
         Me.PID_1_Adaptive_Control_Button.UseVisualStyleBackColor = True
         '
         'Program_Label
         '
         Me.Program_Label.AutoSize = True
         Me.Program_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.Program_Label.Location = New System.Drawing.Point(15, 370)
         Me.Program_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
         Me.Program_Label.Name = "Program_Label"
         Me.Program_Label.Size = New System.Drawing.Size(106, 26)
         Me.Program_Label.TabIndex = 37
         Me.Program_Label.Text = "-- WAIT --"
         Me.Program_Label.Visible = False
         '
         'RefreshTimer
         '
         Me.RefreshTimer.Interval = 1000
         '
         'PIDControl
         '
         Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
         Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
         Me.Controls.Add(Me.Program_Label)
         Me.Controls.Add(Me.PID_1_Group)
         Me.Controls.Add(Me.Update_Button)
         Me.Controls.Add(Me.Refresh_Button)
         Me.Margin = New System.Windows.Forms.Padding(2)
         Me.Name = "PIDControl"
         Me.Size = New System.Drawing.Size(331, 411)
         Me.PID_1_Group.ResumeLayout(False)
         Me.GroupBox4.ResumeLayout(False)
         Me.GroupBox4.PerformLayout()
         CType(Me.Proportional_Gain_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.MaxRate_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Derivative_Gain_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Integral_Gain_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Autotune_Timeout_Display, System.ComponentModel.ISupportInitialize).EndInit()
         Me.GroupBox2.ResumeLayout(False)
         Me.GroupBox2.PerformLayout()
         Me.GroupBox3.ResumeLayout(False)
         Me.GroupBox3.PerformLayout()
         CType(Me.Relative_Cool_Gain, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Maximum_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Minimum_Display, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Deadband, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.Control_Offset, System.ComponentModel.ISupportInitialize).EndInit()
         Me.GroupBox1.ResumeLayout(False)
         Me.GroupBox1.PerformLayout()
         Me.ResumeLayout(False)
         Me.PerformLayout()

    End Sub
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents PID_1_Group As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbMsg As System.Windows.Forms.Label
    Friend WithEvents btnAutoTuneIndicator As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Proportional_Gain_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Derivative_Gain As System.Windows.Forms.Label
    Friend WithEvents Derivative_Gain_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Integral_Gain As System.Windows.Forms.Label
    Friend WithEvents Integral_Gain_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents PID_1_AutoTune_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Autotune_Timeout_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Relative_Cool_Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents Maximum_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Minimum_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Deadband As System.Windows.Forms.NumericUpDown
    Friend WithEvents Control_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Reverse_Direct_Action As System.Windows.Forms.RadioButton
    Friend WithEvents Direct_Action As System.Windows.Forms.RadioButton
    Friend WithEvents Reverse_Action As System.Windows.Forms.RadioButton
    Friend WithEvents PID_1_Adaptive_Control_Button As System.Windows.Forms.CheckBox
    Friend WithEvents Program_Label As System.Windows.Forms.Label
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MaxRate_Display As System.Windows.Forms.NumericUpDown

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Features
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
        Me.TC_Enabled = New System.Windows.Forms.CheckBox()
        Me.Config_Menu_Enabled = New System.Windows.Forms.CheckBox()
        Me.Process_Enabled = New System.Windows.Forms.CheckBox()
        Me.Thermistor_Enabled = New System.Windows.Forms.CheckBox()
        Me.RTD_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chbSmartSensorInput = New System.Windows.Forms.CheckBox()
        Me.External_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Config_Backdoor_Enabled = New System.Windows.Forms.CheckBox()
        Me.Input_Boundary_Enabled = New System.Windows.Forms.CheckBox()
        Me.Max_Decimal_Enabled = New System.Windows.Forms.CheckBox()
        Me.Millisecond_Enabled = New System.Windows.Forms.CheckBox()
        Me.Remote_Setpoint_Enabled = New System.Windows.Forms.CheckBox()
        Me.Digital_Input_Enabled = New System.Windows.Forms.CheckBox()
        Me.Excitation_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.On_Off_Control_Enabled = New System.Windows.Forms.CheckBox()
        Me.Alarm_Enabled = New System.Windows.Forms.CheckBox()
        Me.Ramp_Soak_Enabled = New System.Windows.Forms.CheckBox()
        Me.PID_Enabled = New System.Windows.Forms.CheckBox()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Write_Protected_Label = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Annunciators_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Serial_Enabled = New System.Windows.Forms.CheckBox()
        Me.Ethernet_Enabled = New System.Windows.Forms.CheckBox()
        Me.Dual_PID_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC_Enabled
        '
        Me.TC_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TC_Enabled.AutoSize = True
        Me.TC_Enabled.Location = New System.Drawing.Point(75, 21)
        Me.TC_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TC_Enabled.Name = "TC_Enabled"
        Me.TC_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TC_Enabled.Size = New System.Drawing.Size(128, 21)
        Me.TC_Enabled.TabIndex = 0
        Me.TC_Enabled.Text = "Thermocouples"
        Me.TC_Enabled.UseVisualStyleBackColor = True
        '
        'Config_Menu_Enabled
        '
        Me.Config_Menu_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Menu_Enabled.AutoSize = True
        Me.Config_Menu_Enabled.Location = New System.Drawing.Point(91, 46)
        Me.Config_Menu_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Config_Menu_Enabled.Name = "Config_Menu_Enabled"
        Me.Config_Menu_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Config_Menu_Enabled.Size = New System.Drawing.Size(109, 21)
        Me.Config_Menu_Enabled.TabIndex = 1
        Me.Config_Menu_Enabled.Text = "Config Menu"
        Me.Config_Menu_Enabled.UseVisualStyleBackColor = True
        '
        'Process_Enabled
        '
        Me.Process_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Process_Enabled.AutoSize = True
        Me.Process_Enabled.Location = New System.Drawing.Point(122, 102)
        Me.Process_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Process_Enabled.Name = "Process_Enabled"
        Me.Process_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Process_Enabled.Size = New System.Drawing.Size(81, 21)
        Me.Process_Enabled.TabIndex = 2
        Me.Process_Enabled.Text = "Process"
        Me.Process_Enabled.UseVisualStyleBackColor = True
        '
        'Thermistor_Enabled
        '
        Me.Thermistor_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Thermistor_Enabled.AutoSize = True
        Me.Thermistor_Enabled.Location = New System.Drawing.Point(98, 75)
        Me.Thermistor_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Thermistor_Enabled.Name = "Thermistor_Enabled"
        Me.Thermistor_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Thermistor_Enabled.Size = New System.Drawing.Size(105, 21)
        Me.Thermistor_Enabled.TabIndex = 3
        Me.Thermistor_Enabled.Text = "Thermistors"
        Me.Thermistor_Enabled.UseVisualStyleBackColor = True
        '
        'RTD_Enabled
        '
        Me.RTD_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTD_Enabled.AutoSize = True
        Me.RTD_Enabled.Location = New System.Drawing.Point(134, 48)
        Me.RTD_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RTD_Enabled.Name = "RTD_Enabled"
        Me.RTD_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RTD_Enabled.Size = New System.Drawing.Size(69, 21)
        Me.RTD_Enabled.TabIndex = 4
        Me.RTD_Enabled.Text = "RTD's"
        Me.RTD_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chbSmartSensorInput)
        Me.GroupBox1.Controls.Add(Me.External_Enabled)
        Me.GroupBox1.Controls.Add(Me.RTD_Enabled)
        Me.GroupBox1.Controls.Add(Me.Thermistor_Enabled)
        Me.GroupBox1.Controls.Add(Me.Process_Enabled)
        Me.GroupBox1.Controls.Add(Me.TC_Enabled)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(210, 185)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inputs"
        '
        'chbSmartSensorInput
        '
        Me.chbSmartSensorInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbSmartSensorInput.AutoSize = True
        Me.chbSmartSensorInput.Location = New System.Drawing.Point(87, 155)
        Me.chbSmartSensorInput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chbSmartSensorInput.Name = "chbSmartSensorInput"
        Me.chbSmartSensorInput.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbSmartSensorInput.Size = New System.Drawing.Size(116, 21)
        Me.chbSmartSensorInput.TabIndex = 5
        Me.chbSmartSensorInput.Text = "Smart Sensor"
        Me.chbSmartSensorInput.UseVisualStyleBackColor = True
        '
        'External_Enabled
        '
        Me.External_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.External_Enabled.AutoSize = True
        Me.External_Enabled.Location = New System.Drawing.Point(122, 129)
        Me.External_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.External_Enabled.Name = "External_Enabled"
        Me.External_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.External_Enabled.Size = New System.Drawing.Size(81, 21)
        Me.External_Enabled.TabIndex = 5
        Me.External_Enabled.Text = "External"
        Me.External_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Config_Backdoor_Enabled)
        Me.GroupBox2.Controls.Add(Me.Input_Boundary_Enabled)
        Me.GroupBox2.Controls.Add(Me.Max_Decimal_Enabled)
        Me.GroupBox2.Controls.Add(Me.Config_Menu_Enabled)
        Me.GroupBox2.Controls.Add(Me.Millisecond_Enabled)
        Me.GroupBox2.Location = New System.Drawing.Point(259, 12)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(206, 185)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Options"
        '
        'Config_Backdoor_Enabled
        '
        Me.Config_Backdoor_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Config_Backdoor_Enabled.AutoSize = True
        Me.Config_Backdoor_Enabled.Location = New System.Drawing.Point(66, 73)
        Me.Config_Backdoor_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Config_Backdoor_Enabled.Name = "Config_Backdoor_Enabled"
        Me.Config_Backdoor_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Config_Backdoor_Enabled.Size = New System.Drawing.Size(134, 21)
        Me.Config_Backdoor_Enabled.TabIndex = 8
        Me.Config_Backdoor_Enabled.Text = "Config Backdoor"
        Me.Config_Backdoor_Enabled.UseVisualStyleBackColor = True
        '
        'Input_Boundary_Enabled
        '
        Me.Input_Boundary_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Input_Boundary_Enabled.AutoSize = True
        Me.Input_Boundary_Enabled.Location = New System.Drawing.Point(31, 100)
        Me.Input_Boundary_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Input_Boundary_Enabled.Name = "Input_Boundary_Enabled"
        Me.Input_Boundary_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Input_Boundary_Enabled.Size = New System.Drawing.Size(169, 21)
        Me.Input_Boundary_Enabled.TabIndex = 7
        Me.Input_Boundary_Enabled.Text = "Input Boundary Check"
        Me.Input_Boundary_Enabled.UseVisualStyleBackColor = True
        '
        'Max_Decimal_Enabled
        '
        Me.Max_Decimal_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Max_Decimal_Enabled.AutoSize = True
        Me.Max_Decimal_Enabled.Location = New System.Drawing.Point(15, 127)
        Me.Max_Decimal_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Max_Decimal_Enabled.Name = "Max_Decimal_Enabled"
        Me.Max_Decimal_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Max_Decimal_Enabled.Size = New System.Drawing.Size(185, 21)
        Me.Max_Decimal_Enabled.TabIndex = 6
        Me.Max_Decimal_Enabled.Text = "Maximum Decimal Points"
        Me.Max_Decimal_Enabled.UseVisualStyleBackColor = True
        '
        'Millisecond_Enabled
        '
        Me.Millisecond_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Millisecond_Enabled.AutoSize = True
        Me.Millisecond_Enabled.Location = New System.Drawing.Point(66, 19)
        Me.Millisecond_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Millisecond_Enabled.Name = "Millisecond_Enabled"
        Me.Millisecond_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Millisecond_Enabled.Size = New System.Drawing.Size(134, 21)
        Me.Millisecond_Enabled.TabIndex = 2
        Me.Millisecond_Enabled.Text = "Millisecond Time"
        Me.Millisecond_Enabled.UseVisualStyleBackColor = True
        '
        'Remote_Setpoint_Enabled
        '
        Me.Remote_Setpoint_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Remote_Setpoint_Enabled.AutoSize = True
        Me.Remote_Setpoint_Enabled.Location = New System.Drawing.Point(65, 75)
        Me.Remote_Setpoint_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Remote_Setpoint_Enabled.Name = "Remote_Setpoint_Enabled"
        Me.Remote_Setpoint_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Remote_Setpoint_Enabled.Size = New System.Drawing.Size(135, 21)
        Me.Remote_Setpoint_Enabled.TabIndex = 4
        Me.Remote_Setpoint_Enabled.Text = "Remote Setpoint"
        Me.Remote_Setpoint_Enabled.UseVisualStyleBackColor = True
        '
        'Digital_Input_Enabled
        '
        Me.Digital_Input_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Digital_Input_Enabled.AutoSize = True
        Me.Digital_Input_Enabled.Location = New System.Drawing.Point(96, 48)
        Me.Digital_Input_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Digital_Input_Enabled.Name = "Digital_Input_Enabled"
        Me.Digital_Input_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Digital_Input_Enabled.Size = New System.Drawing.Size(104, 21)
        Me.Digital_Input_Enabled.TabIndex = 3
        Me.Digital_Input_Enabled.Text = "Digital Input"
        Me.Digital_Input_Enabled.UseVisualStyleBackColor = True
        '
        'Excitation_Enabled
        '
        Me.Excitation_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Excitation_Enabled.AutoSize = True
        Me.Excitation_Enabled.Location = New System.Drawing.Point(58, 102)
        Me.Excitation_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Excitation_Enabled.Name = "Excitation_Enabled"
        Me.Excitation_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Excitation_Enabled.Size = New System.Drawing.Size(142, 21)
        Me.Excitation_Enabled.TabIndex = 0
        Me.Excitation_Enabled.Text = "Excitation Voltage"
        Me.Excitation_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Dual_PID_Enabled)
        Me.GroupBox5.Controls.Add(Me.On_Off_Control_Enabled)
        Me.GroupBox5.Controls.Add(Me.Alarm_Enabled)
        Me.GroupBox5.Controls.Add(Me.Ramp_Soak_Enabled)
        Me.GroupBox5.Controls.Add(Me.PID_Enabled)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 304)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(210, 172)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Control Options"
        '
        'On_Off_Control_Enabled
        '
        Me.On_Off_Control_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.On_Off_Control_Enabled.AutoSize = True
        Me.On_Off_Control_Enabled.Location = New System.Drawing.Point(68, 119)
        Me.On_Off_Control_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.On_Off_Control_Enabled.Name = "On_Off_Control_Enabled"
        Me.On_Off_Control_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.On_Off_Control_Enabled.Size = New System.Drawing.Size(135, 21)
        Me.On_Off_Control_Enabled.TabIndex = 5
        Me.On_Off_Control_Enabled.Text = "ON_OFF Control"
        Me.On_Off_Control_Enabled.UseMnemonic = False
        Me.On_Off_Control_Enabled.UseVisualStyleBackColor = True
        '
        'Alarm_Enabled
        '
        Me.Alarm_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Alarm_Enabled.AutoSize = True
        Me.Alarm_Enabled.Location = New System.Drawing.Point(130, 69)
        Me.Alarm_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Alarm_Enabled.Name = "Alarm_Enabled"
        Me.Alarm_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Alarm_Enabled.Size = New System.Drawing.Size(73, 21)
        Me.Alarm_Enabled.TabIndex = 4
        Me.Alarm_Enabled.Text = "Alarms"
        Me.Alarm_Enabled.UseVisualStyleBackColor = True
        '
        'Ramp_Soak_Enabled
        '
        Me.Ramp_Soak_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ramp_Soak_Enabled.AutoSize = True
        Me.Ramp_Soak_Enabled.Location = New System.Drawing.Point(79, 94)
        Me.Ramp_Soak_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ramp_Soak_Enabled.Name = "Ramp_Soak_Enabled"
        Me.Ramp_Soak_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ramp_Soak_Enabled.Size = New System.Drawing.Size(124, 21)
        Me.Ramp_Soak_Enabled.TabIndex = 3
        Me.Ramp_Soak_Enabled.Text = "RAMP & SOAK"
        Me.Ramp_Soak_Enabled.UseMnemonic = False
        Me.Ramp_Soak_Enabled.UseVisualStyleBackColor = True
        '
        'PID_Enabled
        '
        Me.PID_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PID_Enabled.AutoSize = True
        Me.PID_Enabled.Location = New System.Drawing.Point(102, 17)
        Me.PID_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PID_Enabled.Name = "PID_Enabled"
        Me.PID_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PID_Enabled.Size = New System.Drawing.Size(101, 21)
        Me.PID_Enabled.TabIndex = 0
        Me.PID_Enabled.Text = "PID Control"
        Me.PID_Enabled.UseVisualStyleBackColor = True
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(335, 540)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(72, 27)
        Me.Update_Button.TabIndex = 26
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(412, 540)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(72, 27)
        Me.Refresh_Button.TabIndex = 25
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Write_Protected_Label
        '
        Me.Write_Protected_Label.AutoSize = True
        Me.Write_Protected_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Write_Protected_Label.Location = New System.Drawing.Point(66, 542)
        Me.Write_Protected_Label.Name = "Write_Protected_Label"
        Me.Write_Protected_Label.Size = New System.Drawing.Size(205, 20)
        Me.Write_Protected_Label.TabIndex = 27
        Me.Write_Protected_Label.Text = "Device Write Protected"
        Me.Write_Protected_Label.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Annunciators_Enabled)
        Me.GroupBox3.Controls.Add(Me.Digital_Input_Enabled)
        Me.GroupBox3.Controls.Add(Me.Remote_Setpoint_Enabled)
        Me.GroupBox3.Controls.Add(Me.Excitation_Enabled)
        Me.GroupBox3.Location = New System.Drawing.Point(259, 207)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(206, 134)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "I/O"
        '
        'Annunciators_Enabled
        '
        Me.Annunciators_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Annunciators_Enabled.AutoSize = True
        Me.Annunciators_Enabled.Location = New System.Drawing.Point(87, 21)
        Me.Annunciators_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Annunciators_Enabled.Name = "Annunciators_Enabled"
        Me.Annunciators_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Annunciators_Enabled.Size = New System.Drawing.Size(113, 21)
        Me.Annunciators_Enabled.TabIndex = 0
        Me.Annunciators_Enabled.Text = "Annunciators"
        Me.Annunciators_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Serial_Enabled)
        Me.GroupBox6.Controls.Add(Me.Ethernet_Enabled)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 207)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(210, 82)
        Me.GroupBox6.TabIndex = 29
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Comm Options"
        '
        'Serial_Enabled
        '
        Me.Serial_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Serial_Enabled.AutoSize = True
        Me.Serial_Enabled.Location = New System.Drawing.Point(138, 48)
        Me.Serial_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Serial_Enabled.Name = "Serial_Enabled"
        Me.Serial_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Serial_Enabled.Size = New System.Drawing.Size(66, 21)
        Me.Serial_Enabled.TabIndex = 4
        Me.Serial_Enabled.Text = "Serial"
        Me.Serial_Enabled.UseVisualStyleBackColor = True
        '
        'Ethernet_Enabled
        '
        Me.Ethernet_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ethernet_Enabled.AutoSize = True
        Me.Ethernet_Enabled.Location = New System.Drawing.Point(120, 21)
        Me.Ethernet_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ethernet_Enabled.Name = "Ethernet_Enabled"
        Me.Ethernet_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ethernet_Enabled.Size = New System.Drawing.Size(84, 21)
        Me.Ethernet_Enabled.TabIndex = 0
        Me.Ethernet_Enabled.Text = "Ethernet"
        Me.Ethernet_Enabled.UseVisualStyleBackColor = True
        '
        'Dual_PID_Enabled
        '
        Me.Dual_PID_Enabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dual_PID_Enabled.AutoSize = True
        Me.Dual_PID_Enabled.Location = New System.Drawing.Point(69, 42)
        Me.Dual_PID_Enabled.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Dual_PID_Enabled.Name = "Dual_PID_Enabled"
        Me.Dual_PID_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Dual_PID_Enabled.Size = New System.Drawing.Size(134, 21)
        Me.Dual_PID_Enabled.TabIndex = 6
        Me.Dual_PID_Enabled.Text = "Dual PID Control"
        Me.Dual_PID_Enabled.UseVisualStyleBackColor = True
        '
        'Features
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 578)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Write_Protected_Label)
        Me.Controls.Add(Me.Update_Button)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Features"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Feature Enables"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TC_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Config_Menu_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Process_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Thermistor_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents RTD_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Input_Boundary_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Max_Decimal_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Remote_Setpoint_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Digital_Input_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Millisecond_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Excitation_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Alarm_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Ramp_Soak_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents PID_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents External_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Config_Backdoor_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Write_Protected_Label As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Annunciators_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Serial_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Ethernet_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents On_Off_Control_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents chbSmartSensorInput As System.Windows.Forms.CheckBox
    Friend WithEvents Dual_PID_Enabled As System.Windows.Forms.CheckBox

End Class

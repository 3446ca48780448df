<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmartOutput_Interface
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
        Me.Device_Info_Box = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Fault_Code_Display = New System.Windows.Forms.TextBox()
        Me.Fault_Process_Display = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.System_Status_Details_Button = New System.Windows.Forms.Button()
        Me.Voltage_Display = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Temperature_Display = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Interrup_Control_Config_Button = New System.Windows.Forms.Button()
        Me.Interrupt_Control_Display = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.System_Control_Config_Button = New System.Windows.Forms.Button()
        Me.System_Control_Display = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Number_of_Definitions_Display = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Number_Of_Channels_Display = New System.Windows.Forms.TextBox()
        Me.Device_ID_Display = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Version_Display = New System.Windows.Forms.TextBox()
        Me.System_Status_Display = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Device_Auto_Refresh = New System.Windows.Forms.CheckBox()
        Me.CS0_Select = New System.Windows.Forms.CheckBox()
        Me.CS1_Select = New System.Windows.Forms.CheckBox()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.I2C_Channel = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.I2C_Address = New System.Windows.Forms.NumericUpDown()
        Me.TransStatus = New System.Windows.Forms.TextBox()
        Me.Device_Auto_Refresh_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Device_Info_Box.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.I2C_Channel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.I2C_Address, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Device_Info_Box
        '
        Me.Device_Info_Box.Controls.Add(Me.GroupBox1)
        Me.Device_Info_Box.Controls.Add(Me.System_Status_Details_Button)
        Me.Device_Info_Box.Controls.Add(Me.Voltage_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label14)
        Me.Device_Info_Box.Controls.Add(Me.Temperature_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label13)
        Me.Device_Info_Box.Controls.Add(Me.Interrup_Control_Config_Button)
        Me.Device_Info_Box.Controls.Add(Me.Interrupt_Control_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label12)
        Me.Device_Info_Box.Controls.Add(Me.System_Control_Config_Button)
        Me.Device_Info_Box.Controls.Add(Me.System_Control_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label9)
        Me.Device_Info_Box.Controls.Add(Me.Label8)
        Me.Device_Info_Box.Controls.Add(Me.Number_of_Definitions_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label7)
        Me.Device_Info_Box.Controls.Add(Me.Number_Of_Channels_Display)
        Me.Device_Info_Box.Controls.Add(Me.Device_ID_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label2)
        Me.Device_Info_Box.Controls.Add(Me.Label3)
        Me.Device_Info_Box.Controls.Add(Me.Version_Display)
        Me.Device_Info_Box.Controls.Add(Me.System_Status_Display)
        Me.Device_Info_Box.Controls.Add(Me.Label5)
        Me.Device_Info_Box.Location = New System.Drawing.Point(12, 102)
        Me.Device_Info_Box.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Device_Info_Box.Name = "Device_Info_Box"
        Me.Device_Info_Box.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Device_Info_Box.Size = New System.Drawing.Size(181, 314)
        Me.Device_Info_Box.TabIndex = 59
        Me.Device_Info_Box.TabStop = False
        Me.Device_Info_Box.Text = "Device Information"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Fault_Code_Display)
        Me.GroupBox1.Controls.Add(Me.Fault_Process_Display)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 144)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(171, 76)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Faults"
        '
        'Fault_Code_Display
        '
        Me.Fault_Code_Display.Enabled = False
        Me.Fault_Code_Display.Location = New System.Drawing.Point(60, 17)
        Me.Fault_Code_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Fault_Code_Display.Name = "Fault_Code_Display"
        Me.Fault_Code_Display.Size = New System.Drawing.Size(106, 20)
        Me.Fault_Code_Display.TabIndex = 19
        Me.Fault_Code_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Fault_Process_Display
        '
        Me.Fault_Process_Display.Enabled = False
        Me.Fault_Process_Display.Location = New System.Drawing.Point(60, 41)
        Me.Fault_Process_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Fault_Process_Display.Name = "Fault_Process_Display"
        Me.Fault_Process_Display.Size = New System.Drawing.Size(106, 20)
        Me.Fault_Process_Display.TabIndex = 20
        Me.Fault_Process_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 44)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Process"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(-2, 21)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Fault Code"
        '
        'System_Status_Details_Button
        '
        Me.System_Status_Details_Button.Location = New System.Drawing.Point(128, 280)
        Me.System_Status_Details_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.System_Status_Details_Button.Name = "System_Status_Details_Button"
        Me.System_Status_Details_Button.Size = New System.Drawing.Size(48, 28)
        Me.System_Status_Details_Button.TabIndex = 28
        Me.System_Status_Details_Button.Text = "Details"
        Me.System_Status_Details_Button.UseVisualStyleBackColor = True
        '
        'Voltage_Display
        '
        Me.Voltage_Display.Location = New System.Drawing.Point(128, 257)
        Me.Voltage_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Voltage_Display.Name = "Voltage_Display"
        Me.Voltage_Display.Size = New System.Drawing.Size(32, 20)
        Me.Voltage_Display.TabIndex = 27
        Me.Voltage_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(92, 259)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Volt"
        '
        'Temperature_Display
        '
        Me.Temperature_Display.Location = New System.Drawing.Point(50, 257)
        Me.Temperature_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Temperature_Display.Name = "Temperature_Display"
        Me.Temperature_Display.Size = New System.Drawing.Size(32, 20)
        Me.Temperature_Display.TabIndex = 25
        Me.Temperature_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 259)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Temp"
        '
        'Interrup_Control_Config_Button
        '
        Me.Interrup_Control_Config_Button.Location = New System.Drawing.Point(128, 224)
        Me.Interrup_Control_Config_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Interrup_Control_Config_Button.Name = "Interrup_Control_Config_Button"
        Me.Interrup_Control_Config_Button.Size = New System.Drawing.Size(48, 28)
        Me.Interrup_Control_Config_Button.TabIndex = 23
        Me.Interrup_Control_Config_Button.Text = "Details"
        Me.Interrup_Control_Config_Button.UseVisualStyleBackColor = True
        '
        'Interrupt_Control_Display
        '
        Me.Interrupt_Control_Display.Location = New System.Drawing.Point(89, 229)
        Me.Interrupt_Control_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Interrupt_Control_Display.Name = "Interrupt_Control_Display"
        Me.Interrupt_Control_Display.Size = New System.Drawing.Size(35, 20)
        Me.Interrupt_Control_Display.TabIndex = 22
        Me.Interrupt_Control_Display.Text = "0xffff"
        Me.Interrupt_Control_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 232)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Interrupt Control"
        '
        'System_Control_Config_Button
        '
        Me.System_Control_Config_Button.Location = New System.Drawing.Point(128, 111)
        Me.System_Control_Config_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.System_Control_Config_Button.Name = "System_Control_Config_Button"
        Me.System_Control_Config_Button.Size = New System.Drawing.Size(48, 28)
        Me.System_Control_Config_Button.TabIndex = 14
        Me.System_Control_Config_Button.Text = "Details"
        Me.System_Control_Config_Button.UseVisualStyleBackColor = True
        '
        'System_Control_Display
        '
        Me.System_Control_Display.Location = New System.Drawing.Point(90, 116)
        Me.System_Control_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.System_Control_Display.Name = "System_Control_Display"
        Me.System_Control_Display.Size = New System.Drawing.Size(34, 20)
        Me.System_Control_Display.TabIndex = 13
        Me.System_Control_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 119)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "System Control"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 96)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Definitions"
        '
        'Number_of_Definitions_Display
        '
        Me.Number_of_Definitions_Display.Location = New System.Drawing.Point(90, 93)
        Me.Number_of_Definitions_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Number_of_Definitions_Display.Name = "Number_of_Definitions_Display"
        Me.Number_of_Definitions_Display.Size = New System.Drawing.Size(34, 20)
        Me.Number_of_Definitions_Display.TabIndex = 10
        Me.Number_of_Definitions_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 73)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Channels"
        '
        'Number_Of_Channels_Display
        '
        Me.Number_Of_Channels_Display.Location = New System.Drawing.Point(90, 71)
        Me.Number_Of_Channels_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Number_Of_Channels_Display.Name = "Number_Of_Channels_Display"
        Me.Number_Of_Channels_Display.Size = New System.Drawing.Size(34, 20)
        Me.Number_Of_Channels_Display.TabIndex = 8
        Me.Number_Of_Channels_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Device_ID_Display
        '
        Me.Device_ID_Display.Enabled = False
        Me.Device_ID_Display.Location = New System.Drawing.Point(90, 25)
        Me.Device_ID_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Device_ID_Display.Name = "Device_ID_Display"
        Me.Device_ID_Display.Size = New System.Drawing.Size(86, 20)
        Me.Device_ID_Display.TabIndex = 1
        Me.Device_ID_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Device ID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 48)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Version"
        '
        'Version_Display
        '
        Me.Version_Display.Enabled = False
        Me.Version_Display.Location = New System.Drawing.Point(90, 48)
        Me.Version_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Version_Display.Name = "Version_Display"
        Me.Version_Display.Size = New System.Drawing.Size(87, 20)
        Me.Version_Display.TabIndex = 3
        Me.Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'System_Status_Display
        '
        Me.System_Status_Display.Location = New System.Drawing.Point(89, 284)
        Me.System_Status_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.System_Status_Display.Name = "System_Status_Display"
        Me.System_Status_Display.Size = New System.Drawing.Size(35, 20)
        Me.System_Status_Display.TabIndex = 7
        Me.System_Status_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 287)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "System Status"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Device_Auto_Refresh)
        Me.GroupBox2.Controls.Add(Me.CS0_Select)
        Me.GroupBox2.Controls.Add(Me.CS1_Select)
        Me.GroupBox2.Controls.Add(Me.Refresh_Button)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.I2C_Channel)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.I2C_Address)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(183, 87)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Device Selection"
        '
        'Device_Auto_Refresh
        '
        Me.Device_Auto_Refresh.AutoSize = True
        Me.Device_Auto_Refresh.Checked = True
        Me.Device_Auto_Refresh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Device_Auto_Refresh.Location = New System.Drawing.Point(10, 63)
        Me.Device_Auto_Refresh.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Device_Auto_Refresh.Name = "Device_Auto_Refresh"
        Me.Device_Auto_Refresh.Size = New System.Drawing.Size(88, 17)
        Me.Device_Auto_Refresh.TabIndex = 35
        Me.Device_Auto_Refresh.Text = "Auto Refresh"
        Me.Device_Auto_Refresh.UseVisualStyleBackColor = True
        '
        'CS0_Select
        '
        Me.CS0_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CS0_Select.AutoSize = True
        Me.CS0_Select.Checked = True
        Me.CS0_Select.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CS0_Select.Location = New System.Drawing.Point(121, 18)
        Me.CS0_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CS0_Select.Name = "CS0_Select"
        Me.CS0_Select.Size = New System.Drawing.Size(52, 17)
        Me.CS0_Select.TabIndex = 34
        Me.CS0_Select.Text = "CS_0"
        Me.CS0_Select.UseVisualStyleBackColor = True
        '
        'CS1_Select
        '
        Me.CS1_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CS1_Select.AutoSize = True
        Me.CS1_Select.Location = New System.Drawing.Point(121, 40)
        Me.CS1_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CS1_Select.Name = "CS1_Select"
        Me.CS1_Select.Size = New System.Drawing.Size(52, 17)
        Me.CS1_Select.TabIndex = 33
        Me.CS1_Select.Text = "CS_1"
        Me.CS1_Select.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(124, 60)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 32
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "I2C Channel"
        '
        'I2C_Channel
        '
        Me.I2C_Channel.Hexadecimal = True
        Me.I2C_Channel.Location = New System.Drawing.Point(75, 18)
        Me.I2C_Channel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.I2C_Channel.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.I2C_Channel.Name = "I2C_Channel"
        Me.I2C_Channel.Size = New System.Drawing.Size(44, 20)
        Me.I2C_Channel.TabIndex = 8
        Me.I2C_Channel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 41)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "I2C Address"
        '
        'I2C_Address
        '
        Me.I2C_Address.Hexadecimal = True
        Me.I2C_Address.Location = New System.Drawing.Point(75, 41)
        Me.I2C_Address.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.I2C_Address.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.I2C_Address.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.I2C_Address.Name = "I2C_Address"
        Me.I2C_Address.Size = New System.Drawing.Size(44, 20)
        Me.I2C_Address.TabIndex = 1
        Me.I2C_Address.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.I2C_Address.Value = New Decimal(New Integer() {96, 0, 0, 0})
        '
        'TransStatus
        '
        Me.TransStatus.Location = New System.Drawing.Point(9, 423)
        Me.TransStatus.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TransStatus.Name = "TransStatus"
        Me.TransStatus.Size = New System.Drawing.Size(185, 20)
        Me.TransStatus.TabIndex = 60
        '
        'Device_Auto_Refresh_Timer
        '
        Me.Device_Auto_Refresh_Timer.Interval = 1000
        '
        'SmartOutput_Interface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 459)
        Me.Controls.Add(Me.TransStatus)
        Me.Controls.Add(Me.Device_Info_Box)
        Me.Controls.Add(Me.GroupBox2)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "SmartOutput_Interface"
        Me.Text = "SmartOutput_Interface"
        Me.Device_Info_Box.ResumeLayout(False)
        Me.Device_Info_Box.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.I2C_Channel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.I2C_Address, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Device_Info_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Device_ID_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents System_Status_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents I2C_Channel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents I2C_Address As System.Windows.Forms.NumericUpDown
    Friend WithEvents CS0_Select As System.Windows.Forms.CheckBox
    Friend WithEvents CS1_Select As System.Windows.Forms.CheckBox
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents TransStatus As System.Windows.Forms.TextBox
    Friend WithEvents System_Control_Config_Button As System.Windows.Forms.Button
    Friend WithEvents System_Control_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Number_of_Definitions_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Number_Of_Channels_Display As System.Windows.Forms.TextBox
    Friend WithEvents System_Status_Details_Button As System.Windows.Forms.Button
    Friend WithEvents Voltage_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Temperature_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Interrup_Control_Config_Button As System.Windows.Forms.Button
    Friend WithEvents Interrupt_Control_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Fault_Process_Display As System.Windows.Forms.TextBox
    Friend WithEvents Fault_Code_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Device_Auto_Refresh As System.Windows.Forms.CheckBox
    Friend WithEvents Device_Auto_Refresh_Timer As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

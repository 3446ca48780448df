<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.File_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Open_Project_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Save_Project_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Reconnect_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Communication_Log_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Serial_Options_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ethernet_Options_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Exit_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Configure_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Configuration_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Setpoints_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Outputs_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Alarms_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PID_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ramp_Soak_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annunciators_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuxInput_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalInput_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessLinearization_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TCal_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tare_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Comms_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Miscellaneous_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Simulator_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Charting_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Manual_Control_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerEntry_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Password_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Production_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Features_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.I2C_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modbus_Interface_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Config_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmartOutput_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Test_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Connection_Display = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Device_ID_Display = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Version_Display = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Lock_State_Display = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Process_Box = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Process_Value_Display = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Setpoint_Display = New System.Windows.Forms.Label()
        Me.Run_Mode_Display = New System.Windows.Forms.Label()
        Me.Auto_Refresh_Enable = New System.Windows.Forms.CheckBox()
        Me.Refresh_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Process_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_Menu, Me.Configure_Menu, Me.Tools_Menu, Me.Production_Menu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(484, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'File_Menu
        '
        Me.File_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Open_Project_Menu, Me.Save_Project_Menu, Me.ToolStripSeparator1, Me.Reconnect_Menu, Me.Communication_Log_Menu, Me.Serial_Options_Menu, Me.Ethernet_Options_Menu, Me.ToolStripSeparator2, Me.Exit_Menu})
        Me.File_Menu.Name = "File_Menu"
        Me.File_Menu.Text = "&File"
        '
        'Open_Project_Menu
        '
        Me.Open_Project_Menu.Name = "Open_Project_Menu"
        Me.Open_Project_Menu.Text = "&Open Project..."
        '
        'Save_Project_Menu
        '
        Me.Save_Project_Menu.Name = "Save_Project_Menu"
        Me.Save_Project_Menu.Text = "&Save Project..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'Reconnect_Menu
        '
        Me.Reconnect_Menu.Name = "Reconnect_Menu"
        Me.Reconnect_Menu.Text = "&Reconnect..."
        '
        'Communication_Log_Menu
        '
        Me.Communication_Log_Menu.Name = "Communication_Log_Menu"
        Me.Communication_Log_Menu.Text = "Communication &Log"
        '
        'Serial_Options_Menu
        '
        Me.Serial_Options_Menu.Name = "Serial_Options_Menu"
        Me.Serial_Options_Menu.Text = "Serial Options..."
        '
        'Ethernet_Options_Menu
        '
        Me.Ethernet_Options_Menu.Name = "Ethernet_Options_Menu"
        Me.Ethernet_Options_Menu.Text = "Ethernet Options..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'Exit_Menu
        '
        Me.Exit_Menu.Name = "Exit_Menu"
        Me.Exit_Menu.Text = "E&xit"
        '
        'Configure_Menu
        '
        Me.Configure_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Configuration_Menu, Me.Setpoints_Menu, Me.Outputs_Menu, Me.Alarms_Menu, Me.PID_Menu, Me.Ramp_Soak_Menu, Me.Annunciators_Menu, Me.AuxInput_Menu, Me.DigitalInput_Menu, Me.ProcessLinearization_Menu, Me.TCal_Menu, Me.Tare_Menu, Me.Comms_Menu, Me.Miscellaneous_Menu, Me.Simulator_Menu})
        Me.Configure_Menu.Name = "Configure_Menu"
        Me.Configure_Menu.Text = "&Configure"
        '
        'Configuration_Menu
        '
        Me.Configuration_Menu.Name = "Configuration_Menu"
        Me.Configuration_Menu.Text = "Device Configuration"
        '
        'Setpoints_Menu
        '
        Me.Setpoints_Menu.Name = "Setpoints_Menu"
        Me.Setpoints_Menu.Text = "Setpoints"
        '
        'Outputs_Menu
        '
        Me.Outputs_Menu.Name = "Outputs_Menu"
        Me.Outputs_Menu.Text = "Outputs"
        '
        'Alarms_Menu
        '
        Me.Alarms_Menu.Name = "Alarms_Menu"
        Me.Alarms_Menu.Text = "Alarms"
        '
        'PID_Menu
        '
        Me.PID_Menu.Name = "PID_Menu"
        Me.PID_Menu.Text = "PID"
        '
        'Ramp_Soak_Menu
        '
        Me.Ramp_Soak_Menu.Name = "Ramp_Soak_Menu"
        Me.Ramp_Soak_Menu.Text = "Ramp/Soak"
        '
        'Annunciators_Menu
        '
        Me.Annunciators_Menu.Name = "Annunciators_Menu"
        Me.Annunciators_Menu.Text = "Annunciators"
        '
        'AuxInput_Menu
        '
        Me.AuxInput_Menu.Name = "AuxInput_Menu"
        Me.AuxInput_Menu.Text = "Auxiliary Input"
        '
        'DigitalInput_Menu
        '
        Me.DigitalInput_Menu.Name = "DigitalInput_Menu"
        Me.DigitalInput_Menu.Text = "Digital Input"
        '
        'ProcessLinearization_Menu
        '
        Me.ProcessLinearization_Menu.Name = "ProcessLinearization_Menu"
        Me.ProcessLinearization_Menu.Text = "Process Linearization"
        '
        'TCal_Menu
        '
        Me.TCal_Menu.Name = "TCal_Menu"
        Me.TCal_Menu.Text = "User Calibration"
        '
        'Tare_Menu
        '
        Me.Tare_Menu.Name = "Tare_Menu"
        Me.Tare_Menu.Text = "Tare"
        '
        'Comms_Menu
        '
        Me.Comms_Menu.Name = "Comms_Menu"
        Me.Comms_Menu.Text = "Communication"
        '
        'Miscellaneous_Menu
        '
        Me.Miscellaneous_Menu.Name = "Miscellaneous_Menu"
        Me.Miscellaneous_Menu.Text = "Miscellaneous"
        '
        'Simulator_Menu
        '
        Me.Simulator_Menu.Name = "Simulator_Menu"
        Me.Simulator_Menu.Text = "Simulator"
        '
        'Tools_Menu
        '
        Me.Tools_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Charting_Menu, Me.Manual_Control_Menu, Me.TimerEntry_Menu, Me.ToolStripSeparator3, Me.Password_Menu})
        Me.Tools_Menu.Name = "Tools_Menu"
        Me.Tools_Menu.Text = "&Tools"
        '
        'Charting_Menu
        '
        Me.Charting_Menu.Name = "Charting_Menu"
        Me.Charting_Menu.Text = "Chart"
        '
        'Manual_Control_Menu
        '
        Me.Manual_Control_Menu.Name = "Manual_Control_Menu"
        Me.Manual_Control_Menu.Text = "Manual Control"
        '
        'TimerEntry_Menu
        '
        Me.TimerEntry_Menu.Name = "TimerEntry_Menu"
        Me.TimerEntry_Menu.Text = "Time Entry"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'Password_Menu
        '
        Me.Password_Menu.Name = "Password_Menu"
        Me.Password_Menu.Text = "Enable Production Functions..."
        '
        'Production_Menu
        '
        Me.Production_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Features_Menu, Me.I2C_Menu, Me.Modbus_Interface_Menu, Me.Output_Config_Menu, Me.SmartOutput_Menu, Me.Output_Test_Menu})
        Me.Production_Menu.Enabled = False
        Me.Production_Menu.Name = "Production_Menu"
        Me.Production_Menu.Text = "&Production"
        '
        'Features_Menu
        '
        Me.Features_Menu.Name = "Features_Menu"
        Me.Features_Menu.Text = "Features"
        '
        'I2C_Menu
        '
        Me.I2C_Menu.Name = "I2C_Menu"
        Me.I2C_Menu.Text = "I2C"
        '
        'Modbus_Interface_Menu
        '
        Me.Modbus_Interface_Menu.Name = "Modbus_Interface_Menu"
        Me.Modbus_Interface_Menu.Text = "Modbus Interface"
        '
        'Output_Config_Menu
        '
        Me.Output_Config_Menu.Name = "Output_Config_Menu"
        Me.Output_Config_Menu.Text = "Output Configuration"
        '
        'SmartOutput_Menu
        '
        Me.SmartOutput_Menu.Name = "SmartOutput_Menu"
        Me.SmartOutput_Menu.Text = "Smart Output"
        '
        'Output_Test_Menu
        '
        Me.Output_Test_Menu.Name = "Output_Test_Menu"
        Me.Output_Test_Menu.Text = "Output Test"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Connection_Display, Me.Device_ID_Display, Me.Version_Display, Me.Lock_State_Display})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 189)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(484, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Connection_Display
        '
        Me.Connection_Display.Name = "Connection_Display"
        Me.Connection_Display.Text = "Not connected"
        '
        'Device_ID_Display
        '
        Me.Device_ID_Display.Name = "Device_ID_Display"
        Me.Device_ID_Display.Text = ""
        '
        'Version_Display
        '
        Me.Version_Display.Name = "Version_Display"
        Me.Version_Display.Text = ""
        '
        'Lock_State_Display
        '
        Me.Lock_State_Display.Name = "Lock_State_Display"
        Me.Lock_State_Display.Text = ""
        '
        'Process_Box
        '
        Me.Process_Box.Controls.Add(Me.Run_Mode_Display)
        Me.Process_Box.Controls.Add(Me.Auto_Refresh_Enable)
        Me.Process_Box.Controls.Add(Me.Setpoint_Display)
        Me.Process_Box.Controls.Add(Me.Label2)
        Me.Process_Box.Controls.Add(Me.Process_Value_Display)
        Me.Process_Box.Controls.Add(Me.Label1)
        Me.Process_Box.Location = New System.Drawing.Point(12, 35)
        Me.Process_Box.Name = "Process_Box"
        Me.Process_Box.Size = New System.Drawing.Size(460, 140)
        Me.Process_Box.TabIndex = 1
        Me.Process_Box.TabStop = False
        Me.Process_Box.Text = "Process"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Process Value"
        '
        'Process_Value_Display
        '
        Me.Process_Value_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Process_Value_Display.Location = New System.Drawing.Point(120, 20)
        Me.Process_Value_Display.Name = "Process_Value_Display"
        Me.Process_Value_Display.Size = New System.Drawing.Size(200, 32)
        Me.Process_Value_Display.TabIndex = 1
        Me.Process_Value_Display.Text = "----"
        Me.Process_Value_Display.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Setpoint"
        '
        'Setpoint_Display
        '
        Me.Setpoint_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setpoint_Display.Location = New System.Drawing.Point(120, 60)
        Me.Setpoint_Display.Name = "Setpoint_Display"
        Me.Setpoint_Display.Size = New System.Drawing.Size(200, 32)
        Me.Setpoint_Display.TabIndex = 3
        Me.Setpoint_Display.Text = "----"
        Me.Setpoint_Display.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Auto_Refresh_Enable
        '
        Me.Auto_Refresh_Enable.AutoSize = True
        Me.Auto_Refresh_Enable.Location = New System.Drawing.Point(18, 108)
        Me.Auto_Refresh_Enable.Name = "Auto_Refresh_Enable"
        Me.Auto_Refresh_Enable.Size = New System.Drawing.Size(88, 17)
        Me.Auto_Refresh_Enable.TabIndex = 4
        Me.Auto_Refresh_Enable.Text = "Auto Refresh"
        Me.Auto_Refresh_Enable.UseVisualStyleBackColor = True
        '
        'Run_Mode_Display
        '
        Me.Run_Mode_Display.Location = New System.Drawing.Point(120, 108)
        Me.Run_Mode_Display.Name = "Run_Mode_Display"
        Me.Run_Mode_Display.Size = New System.Drawing.Size(200, 17)
        Me.Run_Mode_Display.TabIndex = 5
        Me.Run_Mode_Display.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Refresh_Timer
        '
        Me.Refresh_Timer.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 211)
        Me.Controls.Add(Me.Process_Box)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Platinum"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Process_Box.ResumeLayout(False)
        Me.Process_Box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents File_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Open_Project_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Save_Project_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Reconnect_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Communication_Log_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Serial_Options_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ethernet_Options_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Exit_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Configure_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Configuration_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Setpoints_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Outputs_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Alarms_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PID_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ramp_Soak_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annunciators_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuxInput_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalInput_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessLinearization_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TCal_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tare_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Comms_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Miscellaneous_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Simulator_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Charting_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Manual_Control_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerEntry_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Password_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Production_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Features_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents I2C_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Modbus_Interface_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Config_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmartOutput_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Test_Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Connection_Display As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Device_ID_Display As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Version_Display As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lock_State_Display As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Process_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Process_Value_Display As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Setpoint_Display As System.Windows.Forms.Label
    Friend WithEvents Run_Mode_Display As System.Windows.Forms.Label
    Friend WithEvents Auto_Refresh_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Refresh_Timer As System.Windows.Forms.Timer

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Miscellaneous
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TimeFormat = New System.Windows.Forms.ComboBox()
        Me.Display_Update_Button = New System.Windows.Forms.Button()
        Me.Display_Refresh_Button = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Brightness_Select = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Color_Select = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Units_Select = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Decimal_Point_Select = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Excitation_Update_Button = New System.Windows.Forms.Button()
        Me.Excitation_Refresh_Button = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Excitation_Select = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.UpdateTimer = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Output_Error_State = New System.Windows.Forms.Button()
        Me.Auto_Refresh_Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor_Error_State = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Output_Latch_Error = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Safety_Update_Button = New System.Windows.Forms.Button()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Sensor_Latch_Error = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Loop_Break_Timeout = New System.Windows.Forms.NumericUpDown()
        Me.Loop_Break_Enable = New System.Windows.Forms.CheckBox()
        Me.Open_Circuit_Detect_Enable = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Setpoint_Limit_High = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Setpoint_Limit_Low = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Return_To_Wait = New System.Windows.Forms.RadioButton()
        Me.Return_To_Run = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Power_On_Wait = New System.Windows.Forms.RadioButton()
        Me.Power_On_Resume_Display = New System.Windows.Forms.RadioButton()
        Me.Power_On_Run = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OutputBreak6 = New Platinum.OutputBreak()
        Me.OutputBreak5 = New Platinum.OutputBreak()
        Me.OutputBreak4 = New Platinum.OutputBreak()
        Me.OutputBreak3 = New Platinum.OutputBreak()
        Me.OutputBreak2 = New Platinum.OutputBreak()
        Me.OutputBreak1 = New Platinum.OutputBreak()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Loop_Break_Timeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Setpoint_Limit_High, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Setpoint_Limit_Low, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TimeFormat)
        Me.GroupBox1.Controls.Add(Me.Display_Update_Button)
        Me.GroupBox1.Controls.Add(Me.Display_Refresh_Button)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Brightness_Select)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Color_Select)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Units_Select)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Decimal_Point_Select)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(218, 196)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Display Settings"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 130)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Time Format"
        Me.Label9.UseMnemonic = False
        '
        'TimeFormat
        '
        Me.TimeFormat.FormattingEnabled = True
        Me.TimeFormat.Items.AddRange(New Object() {"MM.SS", "HH.MM", "S.MMM"})
        Me.TimeFormat.Location = New System.Drawing.Point(90, 127)
        Me.TimeFormat.Margin = New System.Windows.Forms.Padding(2)
        Me.TimeFormat.Name = "TimeFormat"
        Me.TimeFormat.Size = New System.Drawing.Size(116, 21)
        Me.TimeFormat.TabIndex = 14
        '
        'Display_Update_Button
        '
        Me.Display_Update_Button.Location = New System.Drawing.Point(97, 171)
        Me.Display_Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Display_Update_Button.Name = "Display_Update_Button"
        Me.Display_Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Display_Update_Button.TabIndex = 5
        Me.Display_Update_Button.Text = "Update"
        Me.Display_Update_Button.UseVisualStyleBackColor = True
        '
        'Display_Refresh_Button
        '
        Me.Display_Refresh_Button.Location = New System.Drawing.Point(160, 171)
        Me.Display_Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Display_Refresh_Button.Name = "Display_Refresh_Button"
        Me.Display_Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Display_Refresh_Button.TabIndex = 6
        Me.Display_Refresh_Button.Text = "Refresh"
        Me.Display_Refresh_Button.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 106)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Brightness"
        '
        'Brightness_Select
        '
        Me.Brightness_Select.AutoCompleteCustomSource.AddRange(New String() {"X1", "X2", "X4", "X8", "X16", "X32", "X64", "X128"})
        Me.Brightness_Select.FormattingEnabled = True
        Me.Brightness_Select.Items.AddRange(New Object() {"LOW", "MEDIUM", "HIGH"})
        Me.Brightness_Select.Location = New System.Drawing.Point(89, 103)
        Me.Brightness_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Brightness_Select.Name = "Brightness_Select"
        Me.Brightness_Select.Size = New System.Drawing.Size(117, 21)
        Me.Brightness_Select.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 82)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Display Color"
        '
        'Color_Select
        '
        Me.Color_Select.AutoCompleteCustomSource.AddRange(New String() {"X1", "X2", "X4", "X8", "X16", "X32", "X64", "X128"})
        Me.Color_Select.FormattingEnabled = True
        Me.Color_Select.Items.AddRange(New Object() {"NO DISPLAY", "GREEN", "RED", "AMBER", "NO CHANGE"})
        Me.Color_Select.Location = New System.Drawing.Point(89, 79)
        Me.Color_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Color_Select.Name = "Color_Select"
        Me.Color_Select.Size = New System.Drawing.Size(117, 21)
        Me.Color_Select.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Units"
        '
        'Units_Select
        '
        Me.Units_Select.AutoCompleteCustomSource.AddRange(New String() {"NONE", "CELCIUS", "FARENHEIT"})
        Me.Units_Select.FormattingEnabled = True
        Me.Units_Select.Items.AddRange(New Object() {"NONE", "CELCIUS", "FARENENHEIT"})
        Me.Units_Select.Location = New System.Drawing.Point(89, 55)
        Me.Units_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Units_Select.Name = "Units_Select"
        Me.Units_Select.Size = New System.Drawing.Size(117, 21)
        Me.Units_Select.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Decimal Points"
        '
        'Decimal_Point_Select
        '
        Me.Decimal_Point_Select.FormattingEnabled = True
        Me.Decimal_Point_Select.Items.AddRange(New Object() {"F.FFF", "FF.FF", "FFF.F", "FFFF"})
        Me.Decimal_Point_Select.Location = New System.Drawing.Point(89, 31)
        Me.Decimal_Point_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Decimal_Point_Select.Name = "Decimal_Point_Select"
        Me.Decimal_Point_Select.Size = New System.Drawing.Size(117, 21)
        Me.Decimal_Point_Select.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Excitation_Update_Button)
        Me.GroupBox2.Controls.Add(Me.Excitation_Refresh_Button)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Excitation_Select)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 210)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(218, 99)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Excitation"
        '
        'Excitation_Update_Button
        '
        Me.Excitation_Update_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Excitation_Update_Button.Location = New System.Drawing.Point(102, 74)
        Me.Excitation_Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Excitation_Update_Button.Name = "Excitation_Update_Button"
        Me.Excitation_Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Excitation_Update_Button.TabIndex = 2
        Me.Excitation_Update_Button.Text = "Update"
        Me.Excitation_Update_Button.UseVisualStyleBackColor = True
        '
        'Excitation_Refresh_Button
        '
        Me.Excitation_Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Excitation_Refresh_Button.Location = New System.Drawing.Point(160, 74)
        Me.Excitation_Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Excitation_Refresh_Button.Name = "Excitation_Refresh_Button"
        Me.Excitation_Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Excitation_Refresh_Button.TabIndex = 3
        Me.Excitation_Refresh_Button.Text = "Refresh"
        Me.Excitation_Refresh_Button.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Voltage"
        '
        'Excitation_Select
        '
        Me.Excitation_Select.FormattingEnabled = True
        Me.Excitation_Select.Items.AddRange(New Object() {"Off", "5", "10", "12", "24"})
        Me.Excitation_Select.Location = New System.Drawing.Point(85, 24)
        Me.Excitation_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Excitation_Select.Name = "Excitation_Select"
        Me.Excitation_Select.Size = New System.Drawing.Size(116, 21)
        Me.Excitation_Select.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.UpdateTimer)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Output_Error_State)
        Me.GroupBox3.Controls.Add(Me.Auto_Refresh_Enable)
        Me.GroupBox3.Controls.Add(Me.Sensor_Error_State)
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.Safety_Update_Button)
        Me.GroupBox3.Controls.Add(Me.Refresh_Button)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(232, 11)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(576, 332)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Safety"
        '
        'UpdateTimer
        '
        Me.UpdateTimer.DecimalPlaces = 2
        Me.UpdateTimer.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.UpdateTimer.Location = New System.Drawing.Point(370, 309)
        Me.UpdateTimer.Margin = New System.Windows.Forms.Padding(2)
        Me.UpdateTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UpdateTimer.Name = "UpdateTimer"
        Me.UpdateTimer.Size = New System.Drawing.Size(50, 20)
        Me.UpdateTimer.TabIndex = 34
        Me.UpdateTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpdateTimer.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(118, 308)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Output Status"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 308)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Sensor Status"
        '
        'Output_Error_State
        '
        Me.Output_Error_State.Location = New System.Drawing.Point(193, 305)
        Me.Output_Error_State.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Error_State.Name = "Output_Error_State"
        Me.Output_Error_State.Size = New System.Drawing.Size(18, 20)
        Me.Output_Error_State.TabIndex = 34
        Me.Output_Error_State.UseVisualStyleBackColor = True
        '
        'Auto_Refresh_Enable
        '
        Me.Auto_Refresh_Enable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auto_Refresh_Enable.AutoSize = True
        Me.Auto_Refresh_Enable.Location = New System.Drawing.Point(275, 310)
        Me.Auto_Refresh_Enable.Margin = New System.Windows.Forms.Padding(2)
        Me.Auto_Refresh_Enable.Name = "Auto_Refresh_Enable"
        Me.Auto_Refresh_Enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Auto_Refresh_Enable.Size = New System.Drawing.Size(121, 17)
        Me.Auto_Refresh_Enable.TabIndex = 21
        Me.Auto_Refresh_Enable.Text = "Auto Refresh Status"
        Me.Auto_Refresh_Enable.UseVisualStyleBackColor = True
        '
        'Sensor_Error_State
        '
        Me.Sensor_Error_State.Location = New System.Drawing.Point(95, 305)
        Me.Sensor_Error_State.Margin = New System.Windows.Forms.Padding(2)
        Me.Sensor_Error_State.Name = "Sensor_Error_State"
        Me.Sensor_Error_State.Size = New System.Drawing.Size(18, 20)
        Me.Sensor_Error_State.TabIndex = 35
        Me.Sensor_Error_State.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Output_Latch_Error)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.OutputBreak6)
        Me.GroupBox8.Controls.Add(Me.OutputBreak5)
        Me.GroupBox8.Controls.Add(Me.OutputBreak4)
        Me.GroupBox8.Controls.Add(Me.OutputBreak3)
        Me.GroupBox8.Controls.Add(Me.OutputBreak2)
        Me.GroupBox8.Controls.Add(Me.OutputBreak1)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Location = New System.Drawing.Point(241, 17)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(318, 253)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Output Break Detect"
        '
        'Output_Latch_Error
        '
        Me.Output_Latch_Error.AutoSize = True
        Me.Output_Latch_Error.Location = New System.Drawing.Point(184, 233)
        Me.Output_Latch_Error.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Latch_Error.Name = "Output_Latch_Error"
        Me.Output_Latch_Error.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Output_Latch_Error.Size = New System.Drawing.Size(113, 17)
        Me.Output_Latch_Error.TabIndex = 33
        Me.Output_Latch_Error.Text = "Latch Output Error"
        Me.Output_Latch_Error.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(66, 15)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Mode"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 15)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Output"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(129, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Enable"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(242, 15)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Timeout (min)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(172, 15)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Deviation (°)"
        '
        'Safety_Update_Button
        '
        Me.Safety_Update_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Safety_Update_Button.Location = New System.Drawing.Point(456, 307)
        Me.Safety_Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Safety_Update_Button.Name = "Safety_Update_Button"
        Me.Safety_Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Safety_Update_Button.TabIndex = 10
        Me.Safety_Update_Button.Text = "Update"
        Me.Safety_Update_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(514, 307)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 11
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Sensor_Latch_Error)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Loop_Break_Timeout)
        Me.GroupBox7.Controls.Add(Me.Loop_Break_Enable)
        Me.GroupBox7.Controls.Add(Me.Open_Circuit_Detect_Enable)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 209)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(224, 87)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Sensor Loop Break"
        '
        'Sensor_Latch_Error
        '
        Me.Sensor_Latch_Error.AutoSize = True
        Me.Sensor_Latch_Error.Location = New System.Drawing.Point(106, 53)
        Me.Sensor_Latch_Error.Margin = New System.Windows.Forms.Padding(2)
        Me.Sensor_Latch_Error.Name = "Sensor_Latch_Error"
        Me.Sensor_Latch_Error.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Sensor_Latch_Error.Size = New System.Drawing.Size(114, 17)
        Me.Sensor_Latch_Error.TabIndex = 12
        Me.Sensor_Latch_Error.Text = "Latch Sensor Error"
        Me.Sensor_Latch_Error.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(96, 19)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Break Timeout"
        '
        'Loop_Break_Timeout
        '
        Me.Loop_Break_Timeout.DecimalPlaces = 1
        Me.Loop_Break_Timeout.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Loop_Break_Timeout.Location = New System.Drawing.Point(170, 17)
        Me.Loop_Break_Timeout.Margin = New System.Windows.Forms.Padding(2)
        Me.Loop_Break_Timeout.Maximum = New Decimal(New Integer() {99999, 0, 0, 65536})
        Me.Loop_Break_Timeout.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147418112})
        Me.Loop_Break_Timeout.Name = "Loop_Break_Timeout"
        Me.Loop_Break_Timeout.Size = New System.Drawing.Size(53, 20)
        Me.Loop_Break_Timeout.TabIndex = 8
        Me.Loop_Break_Timeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Loop_Break_Enable
        '
        Me.Loop_Break_Enable.AutoSize = True
        Me.Loop_Break_Enable.Location = New System.Drawing.Point(4, 18)
        Me.Loop_Break_Enable.Margin = New System.Windows.Forms.Padding(2)
        Me.Loop_Break_Enable.Name = "Loop_Break_Enable"
        Me.Loop_Break_Enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Loop_Break_Enable.Size = New System.Drawing.Size(92, 17)
        Me.Loop_Break_Enable.TabIndex = 7
        Me.Loop_Break_Enable.Text = " Break Detect"
        Me.Loop_Break_Enable.UseVisualStyleBackColor = True
        '
        'Open_Circuit_Detect_Enable
        '
        Me.Open_Circuit_Detect_Enable.AutoSize = True
        Me.Open_Circuit_Detect_Enable.Location = New System.Drawing.Point(9, 53)
        Me.Open_Circuit_Detect_Enable.Margin = New System.Windows.Forms.Padding(2)
        Me.Open_Circuit_Detect_Enable.Name = "Open_Circuit_Detect_Enable"
        Me.Open_Circuit_Detect_Enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Open_Circuit_Detect_Enable.Size = New System.Drawing.Size(87, 17)
        Me.Open_Circuit_Detect_Enable.TabIndex = 9
        Me.Open_Circuit_Detect_Enable.Text = "Open Detect"
        Me.Open_Circuit_Detect_Enable.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Setpoint_Limit_High)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Setpoint_Limit_Low)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(224, 74)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Setpoint Limits"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 45)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "High Limit"
        '
        'Setpoint_Limit_High
        '
        Me.Setpoint_Limit_High.DecimalPlaces = 1
        Me.Setpoint_Limit_High.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint_Limit_High.Location = New System.Drawing.Point(124, 43)
        Me.Setpoint_Limit_High.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_Limit_High.Maximum = New Decimal(New Integer() {999999999, 0, 0, 65536})
        Me.Setpoint_Limit_High.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147418112})
        Me.Setpoint_Limit_High.Name = "Setpoint_Limit_High"
        Me.Setpoint_Limit_High.Size = New System.Drawing.Size(53, 20)
        Me.Setpoint_Limit_High.TabIndex = 6
        Me.Setpoint_Limit_High.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 22)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Low Limit"
        '
        'Setpoint_Limit_Low
        '
        Me.Setpoint_Limit_Low.DecimalPlaces = 1
        Me.Setpoint_Limit_Low.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Setpoint_Limit_Low.Location = New System.Drawing.Point(124, 20)
        Me.Setpoint_Limit_Low.Margin = New System.Windows.Forms.Padding(2)
        Me.Setpoint_Limit_Low.Maximum = New Decimal(New Integer() {999999999, 0, 0, 65536})
        Me.Setpoint_Limit_Low.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147418112})
        Me.Setpoint_Limit_Low.Name = "Setpoint_Limit_Low"
        Me.Setpoint_Limit_Low.Size = New System.Drawing.Size(53, 20)
        Me.Setpoint_Limit_Low.TabIndex = 5
        Me.Setpoint_Limit_Low.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Return_To_Wait)
        Me.GroupBox5.Controls.Add(Me.Return_To_Run)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 84)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Oper Run Mode"
        '
        'Return_To_Wait
        '
        Me.Return_To_Wait.AutoSize = True
        Me.Return_To_Wait.Location = New System.Drawing.Point(117, 20)
        Me.Return_To_Wait.Margin = New System.Windows.Forms.Padding(2)
        Me.Return_To_Wait.Name = "Return_To_Wait"
        Me.Return_To_Wait.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Return_To_Wait.Size = New System.Drawing.Size(94, 17)
        Me.Return_To_Wait.TabIndex = 4
        Me.Return_To_Wait.TabStop = True
        Me.Return_To_Wait.Text = "Return to Wait"
        Me.Return_To_Wait.UseVisualStyleBackColor = True
        '
        'Return_To_Run
        '
        Me.Return_To_Run.AutoSize = True
        Me.Return_To_Run.Location = New System.Drawing.Point(9, 20)
        Me.Return_To_Run.Margin = New System.Windows.Forms.Padding(2)
        Me.Return_To_Run.Name = "Return_To_Run"
        Me.Return_To_Run.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Return_To_Run.Size = New System.Drawing.Size(95, 17)
        Me.Return_To_Run.TabIndex = 3
        Me.Return_To_Run.TabStop = True
        Me.Return_To_Run.Text = "Return to  Run"
        Me.Return_To_Run.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Power_On_Wait)
        Me.GroupBox4.Controls.Add(Me.Power_On_Resume_Display)
        Me.GroupBox4.Controls.Add(Me.Power_On_Run)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(224, 65)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Power On Mode"
        '
        'Power_On_Wait
        '
        Me.Power_On_Wait.AutoSize = True
        Me.Power_On_Wait.Location = New System.Drawing.Point(109, 39)
        Me.Power_On_Wait.Margin = New System.Windows.Forms.Padding(2)
        Me.Power_On_Wait.Name = "Power_On_Wait"
        Me.Power_On_Wait.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Power_On_Wait.Size = New System.Drawing.Size(97, 17)
        Me.Power_On_Wait.TabIndex = 2
        Me.Power_On_Wait.TabStop = True
        Me.Power_On_Wait.Text = "Power On Wait"
        Me.Power_On_Wait.UseVisualStyleBackColor = True
        '
        'Power_On_Resume_Display
        '
        Me.Power_On_Resume_Display.AutoSize = True
        Me.Power_On_Resume_Display.Location = New System.Drawing.Point(92, 15)
        Me.Power_On_Resume_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Power_On_Resume_Display.Name = "Power_On_Resume_Display"
        Me.Power_On_Resume_Display.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Power_On_Resume_Display.Size = New System.Drawing.Size(114, 17)
        Me.Power_On_Resume_Display.TabIndex = 3
        Me.Power_On_Resume_Display.TabStop = True
        Me.Power_On_Resume_Display.Text = "Power On Resume"
        Me.Power_On_Resume_Display.UseVisualStyleBackColor = True
        '
        'Power_On_Run
        '
        Me.Power_On_Run.AutoSize = True
        Me.Power_On_Run.Location = New System.Drawing.Point(1, 39)
        Me.Power_On_Run.Margin = New System.Windows.Forms.Padding(2)
        Me.Power_On_Run.Name = "Power_On_Run"
        Me.Power_On_Run.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Power_On_Run.Size = New System.Drawing.Size(95, 17)
        Me.Power_On_Run.TabIndex = 1
        Me.Power_On_Run.TabStop = True
        Me.Power_On_Run.Text = "Power On Run"
        Me.Power_On_Run.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'OutputBreak6
        '
        Me.OutputBreak6.Base_Register = CType(0US, UShort)
        Me.OutputBreak6.Break_Enabled = False
        Me.OutputBreak6.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak6.Location = New System.Drawing.Point(6, 149)
        Me.OutputBreak6.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak6.Name = "OutputBreak6"
        Me.OutputBreak6.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak6.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak6.TabIndex = 30
        '
        'OutputBreak5
        '
        Me.OutputBreak5.Base_Register = CType(0US, UShort)
        Me.OutputBreak5.Break_Enabled = False
        Me.OutputBreak5.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak5.Location = New System.Drawing.Point(6, 126)
        Me.OutputBreak5.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak5.Name = "OutputBreak5"
        Me.OutputBreak5.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak5.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak5.TabIndex = 29
        '
        'OutputBreak4
        '
        Me.OutputBreak4.Base_Register = CType(0US, UShort)
        Me.OutputBreak4.Break_Enabled = False
        Me.OutputBreak4.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak4.Location = New System.Drawing.Point(6, 104)
        Me.OutputBreak4.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak4.Name = "OutputBreak4"
        Me.OutputBreak4.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak4.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak4.TabIndex = 28
        '
        'OutputBreak3
        '
        Me.OutputBreak3.Base_Register = CType(0US, UShort)
        Me.OutputBreak3.Break_Enabled = False
        Me.OutputBreak3.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak3.Location = New System.Drawing.Point(6, 80)
        Me.OutputBreak3.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak3.Name = "OutputBreak3"
        Me.OutputBreak3.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak3.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak3.TabIndex = 27
        '
        'OutputBreak2
        '
        Me.OutputBreak2.Base_Register = CType(0US, UShort)
        Me.OutputBreak2.Break_Enabled = False
        Me.OutputBreak2.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak2.Location = New System.Drawing.Point(6, 55)
        Me.OutputBreak2.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak2.Name = "OutputBreak2"
        Me.OutputBreak2.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak2.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak2.TabIndex = 26
        '
        'OutputBreak1
        '
        Me.OutputBreak1.Base_Register = CType(0US, UShort)
        Me.OutputBreak1.Break_Enabled = False
        Me.OutputBreak1.Display_HW_Type = Peldenor.Sensor.Platinum.OutputTypes.Null
        Me.OutputBreak1.Location = New System.Drawing.Point(6, 32)
        Me.OutputBreak1.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputBreak1.Name = "OutputBreak1"
        Me.OutputBreak1.Output_Mode = Peldenor.Sensor.Platinum.OutputModes.Off
        Me.OutputBreak1.Size = New System.Drawing.Size(293, 24)
        Me.OutputBreak1.TabIndex = 25
        '
        'Miscellaneous
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 354)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Miscellaneous"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Miscellaneous"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.Loop_Break_Timeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Setpoint_Limit_High, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Setpoint_Limit_Low, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Units_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Decimal_Point_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Brightness_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Color_Select As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Excitation_Select As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Loop_Break_Timeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Loop_Break_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Open_Circuit_Detect_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Setpoint_Limit_High As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Setpoint_Limit_Low As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Return_To_Wait As System.Windows.Forms.RadioButton
    Friend WithEvents Return_To_Run As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Power_On_Wait As System.Windows.Forms.RadioButton
    Friend WithEvents Power_On_Run As System.Windows.Forms.RadioButton
    Friend WithEvents Display_Update_Button As System.Windows.Forms.Button
    Friend WithEvents Display_Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Excitation_Update_Button As System.Windows.Forms.Button
    Friend WithEvents Excitation_Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Safety_Update_Button As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents OutputBreak1 As Platinum.OutputBreak
    Friend WithEvents OutputBreak6 As Platinum.OutputBreak
    Friend WithEvents OutputBreak5 As Platinum.OutputBreak
    Friend WithEvents OutputBreak4 As Platinum.OutputBreak
    Friend WithEvents OutputBreak3 As Platinum.OutputBreak
    Friend WithEvents OutputBreak2 As Platinum.OutputBreak
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Sensor_Latch_Error As System.Windows.Forms.CheckBox
    Friend WithEvents Output_Latch_Error As System.Windows.Forms.CheckBox
    Friend WithEvents Output_Error_State As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Sensor_Error_State As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Auto_Refresh_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Power_On_Resume_Display As System.Windows.Forms.RadioButton
End Class

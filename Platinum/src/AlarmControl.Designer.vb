<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlarmControl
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
        Me.Update_Button = New System.Windows.Forms.Button
        Me.On_Off_Options = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbtnDevCSPT = New System.Windows.Forms.RadioButton
        Me.rbtnDevSP2 = New System.Windows.Forms.RadioButton
        Me.rbtnDevSP1 = New System.Windows.Forms.RadioButton
        Me.btnAbsolute = New System.Windows.Forms.RadioButton
        Me.Alarm_Absolute_High_Display = New System.Windows.Forms.NumericUpDown
        Me.Latch_Options = New System.Windows.Forms.GroupBox
        Me.Latch_Remote = New System.Windows.Forms.RadioButton
        Me.Latch_Either = New System.Windows.Forms.RadioButton
        Me.Latch = New System.Windows.Forms.RadioButton
        Me.Unlatched = New System.Windows.Forms.RadioButton
        Me.Alarm_Limits = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Alarm_Deviation_High_Display = New System.Windows.Forms.NumericUpDown
        Me.Alarm_Deviation_Low_Display = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Hi_Hi_Enable = New System.Windows.Forms.CheckBox
        Me.Alarm_High_High_Display = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Alarm_Absolute_Low_Display = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Alarm_Mode_Box = New System.Windows.Forms.GroupBox
        Me.OutputMode = New System.Windows.Forms.Label
        Me.Type_Select = New System.Windows.Forms.ComboBox
        Me.Delay_On = New System.Windows.Forms.NumericUpDown
        Me.Delay_Off = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Alarm_Control = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbtnPowerOnInAct = New System.Windows.Forms.RadioButton
        Me.rbtnPowerOnAct = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtnOutputDeact = New System.Windows.Forms.RadioButton
        Me.rbtnOutputAct = New System.Windows.Forms.RadioButton
        Me.Alarm_Info = New System.Windows.Forms.GroupBox
        Me.Refresh_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AmberColor = New System.Windows.Forms.RadioButton
        Me.GreenColor = New System.Windows.Forms.RadioButton
        Me.RedColor = New System.Windows.Forms.RadioButton
        Me.NoChange = New System.Windows.Forms.RadioButton
        Me.On_Off_Options.SuspendLayout()
        CType(Me.Alarm_Absolute_High_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Latch_Options.SuspendLayout()
        Me.Alarm_Limits.SuspendLayout()
        CType(Me.Alarm_Deviation_High_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm_Deviation_Low_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm_High_High_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Alarm_Absolute_Low_Display, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Alarm_Mode_Box.SuspendLayout()
        CType(Me.Delay_On, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Delay_Off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Alarm_Control.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Alarm_Info.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(97, 588)
        Me.Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Update_Button.TabIndex = 25
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        '
        'On_Off_Options
        '
        Me.On_Off_Options.BackColor = System.Drawing.SystemColors.Control
        Me.On_Off_Options.Controls.Add(Me.Label4)
        Me.On_Off_Options.Controls.Add(Me.rbtnDevCSPT)
        Me.On_Off_Options.Controls.Add(Me.rbtnDevSP2)
        Me.On_Off_Options.Controls.Add(Me.rbtnDevSP1)
        Me.On_Off_Options.Controls.Add(Me.btnAbsolute)
        Me.On_Off_Options.Location = New System.Drawing.Point(8, 70)
        Me.On_Off_Options.Margin = New System.Windows.Forms.Padding(2)
        Me.On_Off_Options.Name = "On_Off_Options"
        Me.On_Off_Options.Padding = New System.Windows.Forms.Padding(2)
        Me.On_Off_Options.Size = New System.Drawing.Size(203, 82)
        Me.On_Off_Options.TabIndex = 18
        Me.On_Off_Options.TabStop = False
        Me.On_Off_Options.Text = "Absolute/Deviation"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Deviation From:"
        '
        'rbtnDevCSPT
        '
        Me.rbtnDevCSPT.AutoSize = True
        Me.rbtnDevCSPT.Location = New System.Drawing.Point(130, 53)
        Me.rbtnDevCSPT.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnDevCSPT.Name = "rbtnDevCSPT"
        Me.rbtnDevCSPT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnDevCSPT.Size = New System.Drawing.Size(59, 17)
        Me.rbtnDevCSPT.TabIndex = 5
        Me.rbtnDevCSPT.Text = "C. SPT"
        Me.rbtnDevCSPT.UseVisualStyleBackColor = True
        '
        'rbtnDevSP2
        '
        Me.rbtnDevSP2.AutoSize = True
        Me.rbtnDevSP2.Location = New System.Drawing.Point(72, 53)
        Me.rbtnDevSP2.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnDevSP2.Name = "rbtnDevSP2"
        Me.rbtnDevSP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnDevSP2.Size = New System.Drawing.Size(45, 17)
        Me.rbtnDevSP2.TabIndex = 4
        Me.rbtnDevSP2.Text = "SP2"
        Me.rbtnDevSP2.UseVisualStyleBackColor = True
        '
        'rbtnDevSP1
        '
        Me.rbtnDevSP1.AutoSize = True
        Me.rbtnDevSP1.Location = New System.Drawing.Point(14, 53)
        Me.rbtnDevSP1.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnDevSP1.Name = "rbtnDevSP1"
        Me.rbtnDevSP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnDevSP1.Size = New System.Drawing.Size(45, 17)
        Me.rbtnDevSP1.TabIndex = 3
        Me.rbtnDevSP1.Text = "SP1"
        Me.rbtnDevSP1.UseVisualStyleBackColor = True
        '
        'btnAbsolute
        '
        Me.btnAbsolute.AutoSize = True
        Me.btnAbsolute.Location = New System.Drawing.Point(122, 17)
        Me.btnAbsolute.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAbsolute.Name = "btnAbsolute"
        Me.btnAbsolute.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnAbsolute.Size = New System.Drawing.Size(66, 17)
        Me.btnAbsolute.TabIndex = 3
        Me.btnAbsolute.Text = "Absolute"
        Me.btnAbsolute.UseVisualStyleBackColor = True
        '
        'Alarm_Absolute_High_Display
        '
        Me.Alarm_Absolute_High_Display.DecimalPlaces = 1
        Me.Alarm_Absolute_High_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Alarm_Absolute_High_Display.Location = New System.Drawing.Point(41, 57)
        Me.Alarm_Absolute_High_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Absolute_High_Display.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Alarm_Absolute_High_Display.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.Alarm_Absolute_High_Display.Name = "Alarm_Absolute_High_Display"
        Me.Alarm_Absolute_High_Display.Size = New System.Drawing.Size(56, 20)
        Me.Alarm_Absolute_High_Display.TabIndex = 8
        Me.Alarm_Absolute_High_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Latch_Options
        '
        Me.Latch_Options.Controls.Add(Me.Latch_Remote)
        Me.Latch_Options.Controls.Add(Me.Latch_Either)
        Me.Latch_Options.Controls.Add(Me.Latch)
        Me.Latch_Options.Controls.Add(Me.Unlatched)
        Me.Latch_Options.Location = New System.Drawing.Point(8, 511)
        Me.Latch_Options.Margin = New System.Windows.Forms.Padding(2)
        Me.Latch_Options.Name = "Latch_Options"
        Me.Latch_Options.Padding = New System.Windows.Forms.Padding(2)
        Me.Latch_Options.Size = New System.Drawing.Size(203, 73)
        Me.Latch_Options.TabIndex = 20
        Me.Latch_Options.TabStop = False
        Me.Latch_Options.Text = "Latch Options"
        '
        'Latch_Remote
        '
        Me.Latch_Remote.AutoSize = True
        Me.Latch_Remote.Location = New System.Drawing.Point(100, 47)
        Me.Latch_Remote.Margin = New System.Windows.Forms.Padding(2)
        Me.Latch_Remote.Name = "Latch_Remote"
        Me.Latch_Remote.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Latch_Remote.Size = New System.Drawing.Size(89, 17)
        Me.Latch_Remote.TabIndex = 7
        Me.Latch_Remote.TabStop = True
        Me.Latch_Remote.Text = "Remote Clear"
        Me.Latch_Remote.UseVisualStyleBackColor = True
        '
        'Latch_Either
        '
        Me.Latch_Either.AutoSize = True
        Me.Latch_Either.Location = New System.Drawing.Point(110, 25)
        Me.Latch_Either.Margin = New System.Windows.Forms.Padding(2)
        Me.Latch_Either.Name = "Latch_Either"
        Me.Latch_Either.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Latch_Either.Size = New System.Drawing.Size(79, 17)
        Me.Latch_Either.TabIndex = 6
        Me.Latch_Either.TabStop = True
        Me.Latch_Either.Text = "Either Clear"
        Me.Latch_Either.UseVisualStyleBackColor = True
        '
        'Latch
        '
        Me.Latch.AutoSize = True
        Me.Latch.Location = New System.Drawing.Point(12, 47)
        Me.Latch.Margin = New System.Windows.Forms.Padding(2)
        Me.Latch.Name = "Latch"
        Me.Latch.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Latch.Size = New System.Drawing.Size(79, 17)
        Me.Latch.TabIndex = 5
        Me.Latch.TabStop = True
        Me.Latch.Text = "Panel Clear"
        Me.Latch.UseVisualStyleBackColor = True
        '
        'Unlatched
        '
        Me.Unlatched.AutoSize = True
        Me.Unlatched.Location = New System.Drawing.Point(8, 25)
        Me.Unlatched.Margin = New System.Windows.Forms.Padding(2)
        Me.Unlatched.Name = "Unlatched"
        Me.Unlatched.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Unlatched.Size = New System.Drawing.Size(83, 17)
        Me.Unlatched.TabIndex = 4
        Me.Unlatched.TabStop = True
        Me.Unlatched.Text = "No Latching"
        Me.Unlatched.UseVisualStyleBackColor = True
        '
        'Alarm_Limits
        '
        Me.Alarm_Limits.Controls.Add(Me.Label10)
        Me.Alarm_Limits.Controls.Add(Me.Label9)
        Me.Alarm_Limits.Controls.Add(Me.Label7)
        Me.Alarm_Limits.Controls.Add(Me.Alarm_Deviation_High_Display)
        Me.Alarm_Limits.Controls.Add(Me.Alarm_Deviation_Low_Display)
        Me.Alarm_Limits.Controls.Add(Me.Label8)
        Me.Alarm_Limits.Controls.Add(Me.Hi_Hi_Enable)
        Me.Alarm_Limits.Controls.Add(Me.Alarm_High_High_Display)
        Me.Alarm_Limits.Controls.Add(Me.Label6)
        Me.Alarm_Limits.Controls.Add(Me.Label1)
        Me.Alarm_Limits.Controls.Add(Me.Alarm_Absolute_High_Display)
        Me.Alarm_Limits.Controls.Add(Me.Alarm_Absolute_Low_Display)
        Me.Alarm_Limits.Controls.Add(Me.Label5)
        Me.Alarm_Limits.Location = New System.Drawing.Point(8, 156)
        Me.Alarm_Limits.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Limits.Name = "Alarm_Limits"
        Me.Alarm_Limits.Padding = New System.Windows.Forms.Padding(2)
        Me.Alarm_Limits.Size = New System.Drawing.Size(203, 116)
        Me.Alarm_Limits.TabIndex = 21
        Me.Alarm_Limits.TabStop = False
        Me.Alarm_Limits.Text = "Alarm Limits"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(137, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Deviation"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(39, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Absolute"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(103, 58)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "High"
        '
        'Alarm_Deviation_High_Display
        '
        Me.Alarm_Deviation_High_Display.DecimalPlaces = 1
        Me.Alarm_Deviation_High_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Alarm_Deviation_High_Display.Location = New System.Drawing.Point(140, 57)
        Me.Alarm_Deviation_High_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Deviation_High_Display.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Alarm_Deviation_High_Display.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Alarm_Deviation_High_Display.Name = "Alarm_Deviation_High_Display"
        Me.Alarm_Deviation_High_Display.Size = New System.Drawing.Size(56, 20)
        Me.Alarm_Deviation_High_Display.TabIndex = 29
        Me.Alarm_Deviation_High_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Alarm_Deviation_Low_Display
        '
        Me.Alarm_Deviation_Low_Display.DecimalPlaces = 1
        Me.Alarm_Deviation_Low_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Alarm_Deviation_Low_Display.Location = New System.Drawing.Point(140, 34)
        Me.Alarm_Deviation_Low_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Deviation_Low_Display.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Alarm_Deviation_Low_Display.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Alarm_Deviation_Low_Display.Name = "Alarm_Deviation_Low_Display"
        Me.Alarm_Deviation_Low_Display.Size = New System.Drawing.Size(56, 20)
        Me.Alarm_Deviation_Low_Display.TabIndex = 30
        Me.Alarm_Deviation_Low_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm_Deviation_Low_Display.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(103, 36)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Low"
        '
        'Hi_Hi_Enable
        '
        Me.Hi_Hi_Enable.AutoSize = True
        Me.Hi_Hi_Enable.Location = New System.Drawing.Point(140, 84)
        Me.Hi_Hi_Enable.Margin = New System.Windows.Forms.Padding(2)
        Me.Hi_Hi_Enable.Name = "Hi_Hi_Enable"
        Me.Hi_Hi_Enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Hi_Hi_Enable.Size = New System.Drawing.Size(59, 17)
        Me.Hi_Hi_Enable.TabIndex = 27
        Me.Hi_Hi_Enable.Text = "Enable"
        Me.Hi_Hi_Enable.UseVisualStyleBackColor = True
        '
        'Alarm_High_High_Display
        '
        Me.Alarm_High_High_Display.DecimalPlaces = 1
        Me.Alarm_High_High_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Alarm_High_High_Display.Location = New System.Drawing.Point(69, 84)
        Me.Alarm_High_High_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_High_High_Display.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Alarm_High_High_Display.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147418112})
        Me.Alarm_High_High_Display.Name = "Alarm_High_High_Display"
        Me.Alarm_High_High_Display.Size = New System.Drawing.Size(56, 20)
        Me.Alarm_High_High_Display.TabIndex = 14
        Me.Alarm_High_High_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 85)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "High-High"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 58)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "High"
        '
        'Alarm_Absolute_Low_Display
        '
        Me.Alarm_Absolute_Low_Display.DecimalPlaces = 1
        Me.Alarm_Absolute_Low_Display.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Alarm_Absolute_Low_Display.Location = New System.Drawing.Point(41, 34)
        Me.Alarm_Absolute_Low_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Absolute_Low_Display.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Alarm_Absolute_Low_Display.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.Alarm_Absolute_Low_Display.Name = "Alarm_Absolute_Low_Display"
        Me.Alarm_Absolute_Low_Display.Size = New System.Drawing.Size(56, 20)
        Me.Alarm_Absolute_Low_Display.TabIndex = 11
        Me.Alarm_Absolute_Low_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm_Absolute_Low_Display.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 36)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Low"
        '
        'Alarm_Mode_Box
        '
        Me.Alarm_Mode_Box.Controls.Add(Me.OutputMode)
        Me.Alarm_Mode_Box.Controls.Add(Me.Type_Select)
        Me.Alarm_Mode_Box.Location = New System.Drawing.Point(8, 17)
        Me.Alarm_Mode_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Mode_Box.Name = "Alarm_Mode_Box"
        Me.Alarm_Mode_Box.Padding = New System.Windows.Forms.Padding(2)
        Me.Alarm_Mode_Box.Size = New System.Drawing.Size(203, 49)
        Me.Alarm_Mode_Box.TabIndex = 22
        Me.Alarm_Mode_Box.TabStop = False
        Me.Alarm_Mode_Box.Text = "Alarm Mode"
        '
        'OutputMode
        '
        Me.OutputMode.AutoSize = True
        Me.OutputMode.Location = New System.Drawing.Point(20, 23)
        Me.OutputMode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.OutputMode.Name = "OutputMode"
        Me.OutputMode.Size = New System.Drawing.Size(34, 13)
        Me.OutputMode.TabIndex = 2
        Me.OutputMode.Text = "Mode"
        '
        'Type_Select
        '
        Me.Type_Select.FormattingEnabled = True
        Me.Type_Select.Items.AddRange(New Object() {"OFF", "ABOVE", "BELOW", "HI_LOW", "BAND"})
        Me.Type_Select.Location = New System.Drawing.Point(58, 20)
        Me.Type_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Type_Select.Name = "Type_Select"
        Me.Type_Select.Size = New System.Drawing.Size(124, 21)
        Me.Type_Select.TabIndex = 1
        '
        'Delay_On
        '
        Me.Delay_On.DecimalPlaces = 1
        Me.Delay_On.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Delay_On.Location = New System.Drawing.Point(11, 34)
        Me.Delay_On.Margin = New System.Windows.Forms.Padding(2)
        Me.Delay_On.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Delay_On.Name = "Delay_On"
        Me.Delay_On.Size = New System.Drawing.Size(92, 20)
        Me.Delay_On.TabIndex = 10
        Me.Delay_On.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Delay_Off
        '
        Me.Delay_Off.DecimalPlaces = 1
        Me.Delay_Off.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Delay_Off.Location = New System.Drawing.Point(116, 34)
        Me.Delay_Off.Margin = New System.Windows.Forms.Padding(2)
        Me.Delay_Off.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.Delay_Off.Name = "Delay_Off"
        Me.Delay_Off.Size = New System.Drawing.Size(80, 20)
        Me.Delay_Off.TabIndex = 12
        Me.Delay_Off.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "On Delay"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 19)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Off Delay"
        '
        'Alarm_Control
        '
        Me.Alarm_Control.Controls.Add(Me.GroupBox3)
        Me.Alarm_Control.Controls.Add(Me.GroupBox2)
        Me.Alarm_Control.Controls.Add(Me.Label3)
        Me.Alarm_Control.Controls.Add(Me.Label2)
        Me.Alarm_Control.Controls.Add(Me.Delay_Off)
        Me.Alarm_Control.Controls.Add(Me.Delay_On)
        Me.Alarm_Control.Location = New System.Drawing.Point(8, 346)
        Me.Alarm_Control.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Control.Name = "Alarm_Control"
        Me.Alarm_Control.Padding = New System.Windows.Forms.Padding(2)
        Me.Alarm_Control.Size = New System.Drawing.Size(204, 161)
        Me.Alarm_Control.TabIndex = 19
        Me.Alarm_Control.TabStop = False
        Me.Alarm_Control.Text = "Activation Control"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtnPowerOnInAct)
        Me.GroupBox3.Controls.Add(Me.rbtnPowerOnAct)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(185, 50)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Power On Behavior"
        '
        'rbtnPowerOnInAct
        '
        Me.rbtnPowerOnInAct.AutoSize = True
        Me.rbtnPowerOnInAct.Location = New System.Drawing.Point(38, 21)
        Me.rbtnPowerOnInAct.Name = "rbtnPowerOnInAct"
        Me.rbtnPowerOnInAct.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnPowerOnInAct.Size = New System.Drawing.Size(55, 17)
        Me.rbtnPowerOnInAct.TabIndex = 0
        Me.rbtnPowerOnInAct.TabStop = True
        Me.rbtnPowerOnInAct.Text = "Active"
        Me.rbtnPowerOnInAct.UseVisualStyleBackColor = True
        '
        'rbtnPowerOnAct
        '
        Me.rbtnPowerOnAct.AutoSize = True
        Me.rbtnPowerOnAct.Location = New System.Drawing.Point(109, 21)
        Me.rbtnPowerOnAct.Name = "rbtnPowerOnAct"
        Me.rbtnPowerOnAct.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnPowerOnAct.Size = New System.Drawing.Size(63, 17)
        Me.rbtnPowerOnAct.TabIndex = 0
        Me.rbtnPowerOnAct.TabStop = True
        Me.rbtnPowerOnAct.Text = "Inactive"
        Me.rbtnPowerOnAct.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnOutputDeact)
        Me.GroupBox2.Controls.Add(Me.rbtnOutputAct)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 45)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Output"
        '
        'rbtnOutputDeact
        '
        Me.rbtnOutputDeact.AutoSize = True
        Me.rbtnOutputDeact.Location = New System.Drawing.Point(29, 19)
        Me.rbtnOutputDeact.Name = "rbtnOutputDeact"
        Me.rbtnOutputDeact.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnOutputDeact.Size = New System.Drawing.Size(64, 17)
        Me.rbtnOutputDeact.TabIndex = 0
        Me.rbtnOutputDeact.TabStop = True
        Me.rbtnOutputDeact.Text = "Activate"
        Me.rbtnOutputDeact.UseVisualStyleBackColor = True
        '
        'rbtnOutputAct
        '
        Me.rbtnOutputAct.AutoSize = True
        Me.rbtnOutputAct.Location = New System.Drawing.Point(95, 19)
        Me.rbtnOutputAct.Name = "rbtnOutputAct"
        Me.rbtnOutputAct.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rbtnOutputAct.Size = New System.Drawing.Size(77, 17)
        Me.rbtnOutputAct.TabIndex = 0
        Me.rbtnOutputAct.TabStop = True
        Me.rbtnOutputAct.Text = "Deactivate"
        Me.rbtnOutputAct.UseVisualStyleBackColor = True
        '
        'Alarm_Info
        '
        Me.Alarm_Info.Controls.Add(Me.Refresh_Button)
        Me.Alarm_Info.Controls.Add(Me.GroupBox1)
        Me.Alarm_Info.Controls.Add(Me.Alarm_Mode_Box)
        Me.Alarm_Info.Controls.Add(Me.Update_Button)
        Me.Alarm_Info.Controls.Add(Me.Alarm_Limits)
        Me.Alarm_Info.Controls.Add(Me.On_Off_Options)
        Me.Alarm_Info.Controls.Add(Me.Alarm_Control)
        Me.Alarm_Info.Controls.Add(Me.Latch_Options)
        Me.Alarm_Info.Location = New System.Drawing.Point(0, 2)
        Me.Alarm_Info.Margin = New System.Windows.Forms.Padding(2)
        Me.Alarm_Info.Name = "Alarm_Info"
        Me.Alarm_Info.Padding = New System.Windows.Forms.Padding(2)
        Me.Alarm_Info.Size = New System.Drawing.Size(221, 614)
        Me.Alarm_Info.TabIndex = 26
        Me.Alarm_Info.TabStop = False
        Me.Alarm_Info.Text = "Alarm x"
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(158, 588)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 27
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.AmberColor)
        Me.GroupBox1.Controls.Add(Me.GreenColor)
        Me.GroupBox1.Controls.Add(Me.RedColor)
        Me.GroupBox1.Controls.Add(Me.NoChange)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 277)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(204, 64)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Alarm Color"
        '
        'AmberColor
        '
        Me.AmberColor.AutoSize = True
        Me.AmberColor.Location = New System.Drawing.Point(136, 39)
        Me.AmberColor.Margin = New System.Windows.Forms.Padding(2)
        Me.AmberColor.Name = "AmberColor"
        Me.AmberColor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AmberColor.Size = New System.Drawing.Size(55, 17)
        Me.AmberColor.TabIndex = 17
        Me.AmberColor.TabStop = True
        Me.AmberColor.Text = "Amber"
        Me.AmberColor.UseVisualStyleBackColor = True
        '
        'GreenColor
        '
        Me.GreenColor.AutoSize = True
        Me.GreenColor.Location = New System.Drawing.Point(61, 39)
        Me.GreenColor.Margin = New System.Windows.Forms.Padding(2)
        Me.GreenColor.Name = "GreenColor"
        Me.GreenColor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GreenColor.Size = New System.Drawing.Size(54, 17)
        Me.GreenColor.TabIndex = 16
        Me.GreenColor.TabStop = True
        Me.GreenColor.Text = "Green"
        Me.GreenColor.UseVisualStyleBackColor = True
        '
        'RedColor
        '
        Me.RedColor.AutoSize = True
        Me.RedColor.Location = New System.Drawing.Point(4, 39)
        Me.RedColor.Margin = New System.Windows.Forms.Padding(2)
        Me.RedColor.Name = "RedColor"
        Me.RedColor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RedColor.Size = New System.Drawing.Size(45, 17)
        Me.RedColor.TabIndex = 15
        Me.RedColor.TabStop = True
        Me.RedColor.Text = "Red"
        Me.RedColor.UseVisualStyleBackColor = True
        '
        'NoChange
        '
        Me.NoChange.AutoSize = True
        Me.NoChange.Location = New System.Drawing.Point(113, 17)
        Me.NoChange.Margin = New System.Windows.Forms.Padding(2)
        Me.NoChange.Name = "NoChange"
        Me.NoChange.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NoChange.Size = New System.Drawing.Size(79, 17)
        Me.NoChange.TabIndex = 3
        Me.NoChange.TabStop = True
        Me.NoChange.Text = "No Change"
        Me.NoChange.UseVisualStyleBackColor = True
        '
        'AlarmControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Alarm_Info)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AlarmControl"
        Me.Size = New System.Drawing.Size(223, 618)
        Me.On_Off_Options.ResumeLayout(False)
        Me.On_Off_Options.PerformLayout()
        CType(Me.Alarm_Absolute_High_Display, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Latch_Options.ResumeLayout(False)
        Me.Latch_Options.PerformLayout()
        Me.Alarm_Limits.ResumeLayout(False)
        Me.Alarm_Limits.PerformLayout()
        CType(Me.Alarm_Deviation_High_Display, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm_Deviation_Low_Display, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm_High_High_Display, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Alarm_Absolute_Low_Display, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Alarm_Mode_Box.ResumeLayout(False)
        Me.Alarm_Mode_Box.PerformLayout()
        CType(Me.Delay_On, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Delay_Off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Alarm_Control.ResumeLayout(False)
        Me.Alarm_Control.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Alarm_Info.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents On_Off_Options As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnDevSP1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDevSP2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnAbsolute As System.Windows.Forms.RadioButton
    Friend WithEvents Alarm_Absolute_High_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Latch_Options As System.Windows.Forms.GroupBox
    Friend WithEvents Latch_Remote As System.Windows.Forms.RadioButton
    Friend WithEvents Latch_Either As System.Windows.Forms.RadioButton
    Friend WithEvents Latch As System.Windows.Forms.RadioButton
    Friend WithEvents Unlatched As System.Windows.Forms.RadioButton
    Friend WithEvents Alarm_Limits As System.Windows.Forms.GroupBox
    Friend WithEvents Alarm_High_High_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Alarm_Absolute_Low_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Alarm_Mode_Box As System.Windows.Forms.GroupBox
    Friend WithEvents OutputMode As System.Windows.Forms.Label
    Friend WithEvents Type_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Delay_On As System.Windows.Forms.NumericUpDown
    Friend WithEvents Delay_Off As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Alarm_Control As System.Windows.Forms.GroupBox
    Friend WithEvents Alarm_Info As System.Windows.Forms.GroupBox
    Friend WithEvents Hi_Hi_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NoChange As System.Windows.Forms.RadioButton
    Friend WithEvents AmberColor As System.Windows.Forms.RadioButton
    Friend WithEvents GreenColor As System.Windows.Forms.RadioButton
    Friend WithEvents RedColor As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Alarm_Deviation_High_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Alarm_Deviation_Low_Display As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnPowerOnInAct As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnPowerOnAct As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnOutputDeact As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnOutputAct As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbtnDevCSPT As System.Windows.Forms.RadioButton

End Class

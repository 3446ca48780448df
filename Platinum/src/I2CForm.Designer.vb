<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class I2CForm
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
        Me.I2C_Address = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.I2C_Index = New System.Windows.Forms.NumericUpDown()
        Me.Read_Byte_Count_Label = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.I2C_Channel = New System.Windows.Forms.NumericUpDown()
        Me.Read_Button = New System.Windows.Forms.Button()
        Me.Write_Button = New System.Windows.Forms.Button()
        Me.Byte_Count = New System.Windows.Forms.NumericUpDown()
        Me.Status_Display = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Read_Data_Display = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Write_Data_Display = New System.Windows.Forms.TextBox()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Request_Display = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Response_Display = New System.Windows.Forms.TextBox()
        Me.Response_Status_Label = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Base_Output_Select = New System.Windows.Forms.CheckBox()
        Me.Smart_Output_Select = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Isolated_Output_Select = New System.Windows.Forms.CheckBox()
        Me.Smart_Sensor_Select = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Auto_Refresh_Enable = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UpdateTimer = New System.Windows.Forms.NumericUpDown()
        Me.Refresh_Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.I2C_Address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.I2C_Index, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.I2C_Channel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Byte_Count, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'I2C_Address
        '
        Me.I2C_Address.Hexadecimal = True
        Me.I2C_Address.Location = New System.Drawing.Point(84, 52)
        Me.I2C_Address.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.I2C_Address.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.I2C_Address.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.I2C_Address.Name = "I2C_Address"
        Me.I2C_Address.Size = New System.Drawing.Size(44, 20)
        Me.I2C_Address.TabIndex = 1
        Me.I2C_Address.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.I2C_Address.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "I2C Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 150)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Index"
        '
        'I2C_Index
        '
        Me.I2C_Index.Hexadecimal = True
        Me.I2C_Index.Location = New System.Drawing.Point(98, 148)
        Me.I2C_Index.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.I2C_Index.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.I2C_Index.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.I2C_Index.Name = "I2C_Index"
        Me.I2C_Index.Size = New System.Drawing.Size(44, 20)
        Me.I2C_Index.TabIndex = 3
        Me.I2C_Index.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Read_Byte_Count_Label
        '
        Me.Read_Byte_Count_Label.AutoSize = True
        Me.Read_Byte_Count_Label.Location = New System.Drawing.Point(31, 172)
        Me.Read_Byte_Count_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Read_Byte_Count_Label.Name = "Read_Byte_Count_Label"
        Me.Read_Byte_Count_Label.Size = New System.Drawing.Size(59, 13)
        Me.Read_Byte_Count_Label.TabIndex = 7
        Me.Read_Byte_Count_Label.Text = "Byte Count"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "I2C Channel"
        '
        'I2C_Channel
        '
        Me.I2C_Channel.Hexadecimal = True
        Me.I2C_Channel.Location = New System.Drawing.Point(84, 17)
        Me.I2C_Channel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.I2C_Channel.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.I2C_Channel.Name = "I2C_Channel"
        Me.I2C_Channel.Size = New System.Drawing.Size(44, 20)
        Me.I2C_Channel.TabIndex = 8
        Me.I2C_Channel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Read_Button
        '
        Me.Read_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Read_Button.Location = New System.Drawing.Point(488, 257)
        Me.Read_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Read_Button.Name = "Read_Button"
        Me.Read_Button.Size = New System.Drawing.Size(54, 22)
        Me.Read_Button.TabIndex = 21
        Me.Read_Button.Text = "Read"
        Me.Read_Button.UseVisualStyleBackColor = True
        '
        'Write_Button
        '
        Me.Write_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Write_Button.Location = New System.Drawing.Point(420, 257)
        Me.Write_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Write_Button.Name = "Write_Button"
        Me.Write_Button.Size = New System.Drawing.Size(54, 22)
        Me.Write_Button.TabIndex = 22
        Me.Write_Button.Text = "Write"
        Me.Write_Button.UseVisualStyleBackColor = True
        '
        'Byte_Count
        '
        Me.Byte_Count.Location = New System.Drawing.Point(98, 171)
        Me.Byte_Count.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Byte_Count.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Byte_Count.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Byte_Count.Name = "Byte_Count"
        Me.Byte_Count.Size = New System.Drawing.Size(44, 20)
        Me.Byte_Count.TabIndex = 23
        Me.Byte_Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Byte_Count.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Status_Display
        '
        Me.Status_Display.Location = New System.Drawing.Point(225, 202)
        Me.Status_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Status_Display.Name = "Status_Display"
        Me.Status_Display.Size = New System.Drawing.Size(140, 20)
        Me.Status_Display.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 207)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Status"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(162, 172)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Read Data"
        '
        'Read_Data_Display
        '
        Me.Read_Data_Display.Enabled = False
        Me.Read_Data_Display.Location = New System.Drawing.Point(225, 169)
        Me.Read_Data_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Read_Data_Display.Name = "Read_Data_Display"
        Me.Read_Data_Display.Size = New System.Drawing.Size(440, 20)
        Me.Read_Data_Display.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(163, 148)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Write Data"
        '
        'Write_Data_Display
        '
        Me.Write_Data_Display.Location = New System.Drawing.Point(225, 145)
        Me.Write_Data_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Write_Data_Display.Name = "Write_Data_Display"
        Me.Write_Data_Display.Size = New System.Drawing.Size(440, 20)
        Me.Write_Data_Display.TabIndex = 28
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(611, 257)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 31
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Request_Display
        '
        Me.Request_Display.Location = New System.Drawing.Point(72, 26)
        Me.Request_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Request_Display.Name = "Request_Display"
        Me.Request_Display.Size = New System.Drawing.Size(229, 20)
        Me.Request_Display.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Request"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 51)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Response"
        '
        'Response_Display
        '
        Me.Response_Display.Location = New System.Drawing.Point(72, 49)
        Me.Response_Display.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Response_Display.Name = "Response_Display"
        Me.Response_Display.Size = New System.Drawing.Size(229, 20)
        Me.Response_Display.TabIndex = 34
        '
        'Response_Status_Label
        '
        Me.Response_Status_Label.AutoSize = True
        Me.Response_Status_Label.Location = New System.Drawing.Point(153, 51)
        Me.Response_Status_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Response_Status_Label.Name = "Response_Status_Label"
        Me.Response_Status_Label.Size = New System.Drawing.Size(0, 13)
        Me.Response_Status_Label.TabIndex = 36
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Response_Status_Label)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Response_Display)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Request_Display)
        Me.GroupBox1.Location = New System.Drawing.Point(338, 16)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(327, 93)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transaction"
        '
        'Base_Output_Select
        '
        Me.Base_Output_Select.AutoSize = True
        Me.Base_Output_Select.Location = New System.Drawing.Point(169, 14)
        Me.Base_Output_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Base_Output_Select.Name = "Base_Output_Select"
        Me.Base_Output_Select.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Base_Output_Select.Size = New System.Drawing.Size(85, 17)
        Me.Base_Output_Select.TabIndex = 38
        Me.Base_Output_Select.Text = "Base Output"
        Me.Base_Output_Select.UseVisualStyleBackColor = True
        '
        'Smart_Output_Select
        '
        Me.Smart_Output_Select.AutoSize = True
        Me.Smart_Output_Select.Location = New System.Drawing.Point(165, 34)
        Me.Smart_Output_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Smart_Output_Select.Name = "Smart_Output_Select"
        Me.Smart_Output_Select.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Smart_Output_Select.Size = New System.Drawing.Size(88, 17)
        Me.Smart_Output_Select.TabIndex = 39
        Me.Smart_Output_Select.Text = "Smart Output"
        Me.Smart_Output_Select.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Isolated_Output_Select)
        Me.GroupBox2.Controls.Add(Me.Smart_Sensor_Select)
        Me.GroupBox2.Controls.Add(Me.Smart_Output_Select)
        Me.GroupBox2.Controls.Add(Me.Base_Output_Select)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.I2C_Channel)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.I2C_Address)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 16)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(308, 93)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Device Selection"
        '
        'Isolated_Output_Select
        '
        Me.Isolated_Output_Select.AutoSize = True
        Me.Isolated_Output_Select.Location = New System.Drawing.Point(156, 54)
        Me.Isolated_Output_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Isolated_Output_Select.Name = "Isolated_Output_Select"
        Me.Isolated_Output_Select.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Isolated_Output_Select.Size = New System.Drawing.Size(98, 17)
        Me.Isolated_Output_Select.TabIndex = 42
        Me.Isolated_Output_Select.Text = "Isolated Output"
        Me.Isolated_Output_Select.UseVisualStyleBackColor = True
        '
        'Smart_Sensor_Select
        '
        Me.Smart_Sensor_Select.AutoSize = True
        Me.Smart_Sensor_Select.Location = New System.Drawing.Point(164, 72)
        Me.Smart_Sensor_Select.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Smart_Sensor_Select.Name = "Smart_Sensor_Select"
        Me.Smart_Sensor_Select.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Smart_Sensor_Select.Size = New System.Drawing.Size(89, 17)
        Me.Smart_Sensor_Select.TabIndex = 41
        Me.Smart_Sensor_Select.Text = "Smart Sensor"
        Me.Smart_Sensor_Select.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Auto_Refresh_Enable)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.UpdateTimer)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 238)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(237, 46)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        '
        'Auto_Refresh_Enable
        '
        Me.Auto_Refresh_Enable.AutoSize = True
        Me.Auto_Refresh_Enable.Location = New System.Drawing.Point(170, 11)
        Me.Auto_Refresh_Enable.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Auto_Refresh_Enable.Name = "Auto_Refresh_Enable"
        Me.Auto_Refresh_Enable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Auto_Refresh_Enable.Size = New System.Drawing.Size(63, 30)
        Me.Auto_Refresh_Enable.TabIndex = 20
        Me.Auto_Refresh_Enable.Text = "Auto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Refresh"
        Me.Auto_Refresh_Enable.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(4, 11)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 26)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Timer"
        '
        'UpdateTimer
        '
        Me.UpdateTimer.DecimalPlaces = 2
        Me.UpdateTimer.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.UpdateTimer.Location = New System.Drawing.Point(52, 17)
        Me.UpdateTimer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.UpdateTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UpdateTimer.Name = "UpdateTimer"
        Me.UpdateTimer.Size = New System.Drawing.Size(50, 20)
        Me.UpdateTimer.TabIndex = 18
        Me.UpdateTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpdateTimer.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Refresh_Timer
        '
        '
        'I2CForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 295)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Write_Data_Display)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Read_Data_Display)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Status_Display)
        Me.Controls.Add(Me.Byte_Count)
        Me.Controls.Add(Me.Write_Button)
        Me.Controls.Add(Me.Read_Button)
        Me.Controls.Add(Me.Read_Byte_Count_Label)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.I2C_Index)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "I2CForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "I2C_Interface"
        CType(Me.I2C_Address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.I2C_Index, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.I2C_Channel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Byte_Count, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents I2C_Address As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents I2C_Index As System.Windows.Forms.NumericUpDown
    Friend WithEvents Read_Byte_Count_Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents I2C_Channel As System.Windows.Forms.NumericUpDown
    Friend WithEvents Read_Button As System.Windows.Forms.Button
    Friend WithEvents Write_Button As System.Windows.Forms.Button
    Friend WithEvents Byte_Count As System.Windows.Forms.NumericUpDown
    Friend WithEvents Status_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Read_Data_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Write_Data_Display As System.Windows.Forms.TextBox
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Request_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Response_Display As System.Windows.Forms.TextBox
    Friend WithEvents Response_Status_Label As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Base_Output_Select As System.Windows.Forms.CheckBox
    Friend WithEvents Smart_Output_Select As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Smart_Sensor_Select As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Auto_Refresh_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UpdateTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Refresh_Timer As System.Windows.Forms.Timer
    Friend WithEvents Isolated_Output_Select As System.Windows.Forms.CheckBox
End Class

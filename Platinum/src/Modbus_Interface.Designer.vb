<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Modbus_Interface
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Register_in_hex = New System.Windows.Forms.CheckBox()
        Me.Register_Select = New System.Windows.Forms.TextBox()
        Me.Float_Type_Select = New System.Windows.Forms.RadioButton()
        Me.Long_Type_Select = New System.Windows.Forms.RadioButton()
        Me.Integer_Type_Select = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Close_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Write_Data_Display = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Read_Data_Display = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Status_Display = New System.Windows.Forms.TextBox()
        Me.Write_Button = New System.Windows.Forms.Button()
        Me.Read_Button = New System.Windows.Forms.Button()
        Me.Hex_Data_Select = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Auto_Refresh_Enable = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UpdateTimer = New System.Windows.Forms.NumericUpDown()
        Me.Refresh_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Register_in_hex)
        Me.GroupBox2.Controls.Add(Me.Register_Select)
        Me.GroupBox2.Controls.Add(Me.Float_Type_Select)
        Me.GroupBox2.Controls.Add(Me.Long_Type_Select)
        Me.GroupBox2.Controls.Add(Me.Integer_Type_Select)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(287, 93)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Register Selection"
        '
        'Register_in_hex
        '
        Me.Register_in_hex.AutoSize = True
        Me.Register_in_hex.Checked = True
        Me.Register_in_hex.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Register_in_hex.Location = New System.Drawing.Point(106, 56)
        Me.Register_in_hex.Margin = New System.Windows.Forms.Padding(2)
        Me.Register_in_hex.Name = "Register_in_hex"
        Me.Register_in_hex.Size = New System.Drawing.Size(45, 17)
        Me.Register_in_hex.TabIndex = 57
        Me.Register_in_hex.Text = "Hex"
        Me.Register_in_hex.UseVisualStyleBackColor = True
        '
        'Register_Select
        '
        Me.Register_Select.Location = New System.Drawing.Point(106, 32)
        Me.Register_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Register_Select.Name = "Register_Select"
        Me.Register_Select.Size = New System.Drawing.Size(52, 20)
        Me.Register_Select.TabIndex = 52
        Me.Register_Select.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Float_Type_Select
        '
        Me.Float_Type_Select.AutoSize = True
        Me.Float_Type_Select.Location = New System.Drawing.Point(179, 60)
        Me.Float_Type_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Float_Type_Select.Name = "Float_Type_Select"
        Me.Float_Type_Select.Size = New System.Drawing.Size(48, 17)
        Me.Float_Type_Select.TabIndex = 12
        Me.Float_Type_Select.Text = "Float"
        Me.Float_Type_Select.UseVisualStyleBackColor = True
        '
        'Long_Type_Select
        '
        Me.Long_Type_Select.AutoSize = True
        Me.Long_Type_Select.Checked = True
        Me.Long_Type_Select.Location = New System.Drawing.Point(179, 38)
        Me.Long_Type_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Long_Type_Select.Name = "Long_Type_Select"
        Me.Long_Type_Select.Size = New System.Drawing.Size(94, 17)
        Me.Long_Type_Select.TabIndex = 11
        Me.Long_Type_Select.TabStop = True
        Me.Long_Type_Select.Text = "32 Bit Register"
        Me.Long_Type_Select.UseVisualStyleBackColor = True
        '
        'Integer_Type_Select
        '
        Me.Integer_Type_Select.AutoSize = True
        Me.Integer_Type_Select.BackColor = System.Drawing.SystemColors.Control
        Me.Integer_Type_Select.Location = New System.Drawing.Point(179, 16)
        Me.Integer_Type_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Integer_Type_Select.Name = "Integer_Type_Select"
        Me.Integer_Type_Select.Size = New System.Drawing.Size(94, 17)
        Me.Integer_Type_Select.TabIndex = 10
        Me.Integer_Type_Select.Text = "16 Bit Register"
        Me.Integer_Type_Select.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Register Address"
        '
        'Close_Button
        '
        Me.Close_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close_Button.Location = New System.Drawing.Point(331, 215)
        Me.Close_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Close_Button.Name = "Close_Button"
        Me.Close_Button.Size = New System.Drawing.Size(54, 22)
        Me.Close_Button.TabIndex = 53
        Me.Close_Button.Text = "Close"
        Me.Close_Button.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 115)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Write Data"
        '
        'Write_Data_Display
        '
        Me.Write_Data_Display.Location = New System.Drawing.Point(101, 115)
        Me.Write_Data_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Write_Data_Display.Name = "Write_Data_Display"
        Me.Write_Data_Display.Size = New System.Drawing.Size(84, 20)
        Me.Write_Data_Display.TabIndex = 51
        Me.Write_Data_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 138)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Read Data"
        '
        'Read_Data_Display
        '
        Me.Read_Data_Display.Enabled = False
        Me.Read_Data_Display.Location = New System.Drawing.Point(101, 137)
        Me.Read_Data_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Read_Data_Display.Name = "Read_Data_Display"
        Me.Read_Data_Display.Size = New System.Drawing.Size(84, 20)
        Me.Read_Data_Display.TabIndex = 49
        Me.Read_Data_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 174)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Status"
        '
        'Status_Display
        '
        Me.Status_Display.Location = New System.Drawing.Point(101, 171)
        Me.Status_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Status_Display.Name = "Status_Display"
        Me.Status_Display.Size = New System.Drawing.Size(84, 20)
        Me.Status_Display.TabIndex = 47
        Me.Status_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Write_Button
        '
        Me.Write_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Write_Button.Location = New System.Drawing.Point(194, 215)
        Me.Write_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Write_Button.Name = "Write_Button"
        Me.Write_Button.Size = New System.Drawing.Size(54, 22)
        Me.Write_Button.TabIndex = 45
        Me.Write_Button.Text = "Write"
        Me.Write_Button.UseVisualStyleBackColor = True
        '
        'Read_Button
        '
        Me.Read_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Read_Button.Location = New System.Drawing.Point(253, 215)
        Me.Read_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Read_Button.Name = "Read_Button"
        Me.Read_Button.Size = New System.Drawing.Size(54, 22)
        Me.Read_Button.TabIndex = 44
        Me.Read_Button.Text = "Read"
        Me.Read_Button.UseVisualStyleBackColor = True
        '
        'Hex_Data_Select
        '
        Me.Hex_Data_Select.AutoSize = True
        Me.Hex_Data_Select.Checked = True
        Me.Hex_Data_Select.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Hex_Data_Select.Location = New System.Drawing.Point(205, 127)
        Me.Hex_Data_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Hex_Data_Select.Name = "Hex_Data_Select"
        Me.Hex_Data_Select.Size = New System.Drawing.Size(45, 17)
        Me.Hex_Data_Select.TabIndex = 56
        Me.Hex_Data_Select.Text = "Hex"
        Me.Hex_Data_Select.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Auto_Refresh_Enable)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.UpdateTimer)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 194)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(175, 46)
        Me.GroupBox3.TabIndex = 57
        Me.GroupBox3.TabStop = False
        '
        'Auto_Refresh_Enable
        '
        Me.Auto_Refresh_Enable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Auto_Refresh_Enable.AutoSize = True
        Me.Auto_Refresh_Enable.Location = New System.Drawing.Point(106, 12)
        Me.Auto_Refresh_Enable.Margin = New System.Windows.Forms.Padding(2)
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
        Me.UpdateTimer.Margin = New System.Windows.Forms.Padding(2)
        Me.UpdateTimer.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.UpdateTimer.Name = "UpdateTimer"
        Me.UpdateTimer.Size = New System.Drawing.Size(50, 20)
        Me.UpdateTimer.TabIndex = 18
        Me.UpdateTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpdateTimer.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Modbus_Interface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 247)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Hex_Data_Select)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Close_Button)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Write_Data_Display)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Read_Data_Display)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Status_Display)
        Me.Controls.Add(Me.Write_Button)
        Me.Controls.Add(Me.Read_Button)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Modbus_Interface"
        Me.Text = "Modbus_Interface"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.UpdateTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Float_Type_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Long_Type_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Integer_Type_Select As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Close_Button As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Write_Data_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Read_Data_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Status_Display As System.Windows.Forms.TextBox
    Friend WithEvents Write_Button As System.Windows.Forms.Button
    Friend WithEvents Read_Button As System.Windows.Forms.Button
    Friend WithEvents Register_Select As System.Windows.Forms.TextBox
    Friend WithEvents Hex_Data_Select As System.Windows.Forms.CheckBox
    Friend WithEvents Register_in_hex As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Auto_Refresh_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UpdateTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Refresh_Timer As System.Windows.Forms.Timer
End Class

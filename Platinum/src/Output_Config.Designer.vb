<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Output_Config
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
        Me.BaseBoard_Select = New System.Windows.Forms.ComboBox()
        Me.ExpBoard_Select = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Base_Program_Button = New System.Windows.Forms.Button()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Current_Config_Label = New System.Windows.Forms.Label()
        Me.Base_DeviceID_Display = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Base_Version_Display = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Exp_Version_Display = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Exp_DeviceID_Display = New System.Windows.Forms.TextBox()
        Me.Exp_Program_Button = New System.Windows.Forms.Button()
        Me.Smart_Output_Box = New System.Windows.Forms.GroupBox()
        Me.Exp_Update_Firmware = New System.Windows.Forms.Button()
        Me.Base_Board_Box = New System.Windows.Forms.GroupBox()
        Me.Base_Update_FIrmware = New System.Windows.Forms.Button()
        Me.Program_Label = New System.Windows.Forms.Label()
        Me.Isolated_Output_Box = New System.Windows.Forms.GroupBox()
        Me.Isolated_Update_Firmware = New System.Windows.Forms.Button()
        Me.btnProgramSecondaryOutput = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Isolated_Version_Display = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Isolated_DeviceID_Display = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbIsolatedOutputs = New System.Windows.Forms.ComboBox()
        Me.Smart_Output_Box.SuspendLayout()
        Me.Base_Board_Box.SuspendLayout()
        Me.Isolated_Output_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        'BaseBoard_Select
        '
        Me.BaseBoard_Select.FormattingEnabled = True
        Me.BaseBoard_Select.Location = New System.Drawing.Point(76, 19)
        Me.BaseBoard_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.BaseBoard_Select.Name = "BaseBoard_Select"
        Me.BaseBoard_Select.Size = New System.Drawing.Size(200, 21)
        Me.BaseBoard_Select.TabIndex = 0
        '
        'ExpBoard_Select
        '
        Me.ExpBoard_Select.FormattingEnabled = True
        Me.ExpBoard_Select.Location = New System.Drawing.Point(78, 19)
        Me.ExpBoard_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.ExpBoard_Select.Name = "ExpBoard_Select"
        Me.ExpBoard_Select.Size = New System.Drawing.Size(200, 21)
        Me.ExpBoard_Select.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Configuration"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Configuration"
        '
        'Base_Program_Button
        '
        Me.Base_Program_Button.Location = New System.Drawing.Point(205, 116)
        Me.Base_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Program_Button.Name = "Base_Program_Button"
        Me.Base_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Base_Program_Button.TabIndex = 4
        Me.Base_Program_Button.Text = "Program"
        Me.Base_Program_Button.UseVisualStyleBackColor = True
        Me.Base_Program_Button.Visible = False
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(848, 211)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 20
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Current_Config_Label
        '
        Me.Current_Config_Label.AutoSize = True
        Me.Current_Config_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Current_Config_Label.Location = New System.Drawing.Point(9, 7)
        Me.Current_Config_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Current_Config_Label.Name = "Current_Config_Label"
        Me.Current_Config_Label.Size = New System.Drawing.Size(228, 24)
        Me.Current_Config_Label.TabIndex = 21
        Me.Current_Config_Label.Text = "Current Configuration: 444"
        '
        'Base_DeviceID_Display
        '
        Me.Base_DeviceID_Display.Location = New System.Drawing.Point(76, 46)
        Me.Base_DeviceID_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_DeviceID_Display.Name = "Base_DeviceID_Display"
        Me.Base_DeviceID_Display.Size = New System.Drawing.Size(69, 20)
        Me.Base_DeviceID_Display.TabIndex = 22
        Me.Base_DeviceID_Display.Text = "999999999999"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 49)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "DeviceID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 49)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Version"
        '
        'Base_Version_Display
        '
        Me.Base_Version_Display.Enabled = False
        Me.Base_Version_Display.Location = New System.Drawing.Point(196, 46)
        Me.Base_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Version_Display.Name = "Base_Version_Display"
        Me.Base_Version_Display.Size = New System.Drawing.Size(81, 20)
        Me.Base_Version_Display.TabIndex = 24
        Me.Base_Version_Display.Text = "999.999.999.999"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(151, 46)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Version"
        '
        'Exp_Version_Display
        '
        Me.Exp_Version_Display.Enabled = False
        Me.Exp_Version_Display.Location = New System.Drawing.Point(197, 43)
        Me.Exp_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_Version_Display.Name = "Exp_Version_Display"
        Me.Exp_Version_Display.Size = New System.Drawing.Size(81, 20)
        Me.Exp_Version_Display.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 46)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "DeviceID"
        '
        'Exp_DeviceID_Display
        '
        Me.Exp_DeviceID_Display.Location = New System.Drawing.Point(78, 43)
        Me.Exp_DeviceID_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_DeviceID_Display.Name = "Exp_DeviceID_Display"
        Me.Exp_DeviceID_Display.Size = New System.Drawing.Size(69, 20)
        Me.Exp_DeviceID_Display.TabIndex = 26
        '
        'Exp_Program_Button
        '
        Me.Exp_Program_Button.Location = New System.Drawing.Point(206, 116)
        Me.Exp_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_Program_Button.Name = "Exp_Program_Button"
        Me.Exp_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Exp_Program_Button.TabIndex = 30
        Me.Exp_Program_Button.Text = "Program"
        Me.Exp_Program_Button.UseVisualStyleBackColor = True
        Me.Exp_Program_Button.Visible = False
        '
        'Smart_Output_Box
        '
        Me.Smart_Output_Box.Controls.Add(Me.Exp_Update_Firmware)
        Me.Smart_Output_Box.Controls.Add(Me.Exp_Program_Button)
        Me.Smart_Output_Box.Controls.Add(Me.Label5)
        Me.Smart_Output_Box.Controls.Add(Me.Exp_Version_Display)
        Me.Smart_Output_Box.Controls.Add(Me.Label6)
        Me.Smart_Output_Box.Controls.Add(Me.Exp_DeviceID_Display)
        Me.Smart_Output_Box.Controls.Add(Me.Label2)
        Me.Smart_Output_Box.Controls.Add(Me.ExpBoard_Select)
        Me.Smart_Output_Box.Location = New System.Drawing.Point(304, 40)
        Me.Smart_Output_Box.Name = "Smart_Output_Box"
        Me.Smart_Output_Box.Size = New System.Drawing.Size(296, 162)
        Me.Smart_Output_Box.TabIndex = 31
        Me.Smart_Output_Box.TabStop = False
        Me.Smart_Output_Box.Text = "Smart Output"
        '
        'Exp_Update_Firmware
        '
        Me.Exp_Update_Firmware.Enabled = False
        Me.Exp_Update_Firmware.Location = New System.Drawing.Point(52, 116)
        Me.Exp_Update_Firmware.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_Update_Firmware.Name = "Exp_Update_Firmware"
        Me.Exp_Update_Firmware.Size = New System.Drawing.Size(94, 24)
        Me.Exp_Update_Firmware.TabIndex = 31
        Me.Exp_Update_Firmware.Text = "Update Firmware"
        Me.Exp_Update_Firmware.UseVisualStyleBackColor = True
        '
        'Base_Board_Box
        '
        Me.Base_Board_Box.Controls.Add(Me.Base_Update_FIrmware)
        Me.Base_Board_Box.Controls.Add(Me.Label4)
        Me.Base_Board_Box.Controls.Add(Me.Base_Version_Display)
        Me.Base_Board_Box.Controls.Add(Me.Label3)
        Me.Base_Board_Box.Controls.Add(Me.Base_DeviceID_Display)
        Me.Base_Board_Box.Controls.Add(Me.Base_Program_Button)
        Me.Base_Board_Box.Controls.Add(Me.Label1)
        Me.Base_Board_Box.Controls.Add(Me.BaseBoard_Select)
        Me.Base_Board_Box.Location = New System.Drawing.Point(9, 40)
        Me.Base_Board_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Board_Box.Name = "Base_Board_Box"
        Me.Base_Board_Box.Padding = New System.Windows.Forms.Padding(2)
        Me.Base_Board_Box.Size = New System.Drawing.Size(290, 162)
        Me.Base_Board_Box.TabIndex = 32
        Me.Base_Board_Box.TabStop = False
        Me.Base_Board_Box.Text = "Base Board"
        '
        'Base_Update_FIrmware
        '
        Me.Base_Update_FIrmware.Enabled = False
        Me.Base_Update_FIrmware.Location = New System.Drawing.Point(51, 116)
        Me.Base_Update_FIrmware.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Update_FIrmware.Name = "Base_Update_FIrmware"
        Me.Base_Update_FIrmware.Size = New System.Drawing.Size(94, 24)
        Me.Base_Update_FIrmware.TabIndex = 26
        Me.Base_Update_FIrmware.Text = "Update Firmware"
        Me.Base_Update_FIrmware.UseVisualStyleBackColor = True
        '
        'Program_Label
        '
        Me.Program_Label.AutoSize = True
        Me.Program_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Program_Label.Location = New System.Drawing.Point(407, 207)
        Me.Program_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Program_Label.Name = "Program_Label"
        Me.Program_Label.Size = New System.Drawing.Size(106, 26)
        Me.Program_Label.TabIndex = 27
        Me.Program_Label.Text = "-- WAIT --"
        Me.Program_Label.Visible = False
        '
        'Isolated_Output_Box
        '
        Me.Isolated_Output_Box.Controls.Add(Me.Isolated_Update_Firmware)
        Me.Isolated_Output_Box.Controls.Add(Me.btnProgramSecondaryOutput)
        Me.Isolated_Output_Box.Controls.Add(Me.Label7)
        Me.Isolated_Output_Box.Controls.Add(Me.Isolated_Version_Display)
        Me.Isolated_Output_Box.Controls.Add(Me.Label8)
        Me.Isolated_Output_Box.Controls.Add(Me.Isolated_DeviceID_Display)
        Me.Isolated_Output_Box.Controls.Add(Me.Label9)
        Me.Isolated_Output_Box.Controls.Add(Me.cbIsolatedOutputs)
        Me.Isolated_Output_Box.Location = New System.Drawing.Point(607, 40)
        Me.Isolated_Output_Box.Name = "Isolated_Output_Box"
        Me.Isolated_Output_Box.Size = New System.Drawing.Size(296, 162)
        Me.Isolated_Output_Box.TabIndex = 33
        Me.Isolated_Output_Box.TabStop = False
        Me.Isolated_Output_Box.Text = "Isolated Outputs"
        '
        'Isolated_Update_Firmware
        '
        Me.Isolated_Update_Firmware.Enabled = False
        Me.Isolated_Update_Firmware.Location = New System.Drawing.Point(52, 116)
        Me.Isolated_Update_Firmware.Margin = New System.Windows.Forms.Padding(2)
        Me.Isolated_Update_Firmware.Name = "Isolated_Update_Firmware"
        Me.Isolated_Update_Firmware.Size = New System.Drawing.Size(94, 24)
        Me.Isolated_Update_Firmware.TabIndex = 31
        Me.Isolated_Update_Firmware.Text = "Update Firmware"
        Me.Isolated_Update_Firmware.UseVisualStyleBackColor = True
        '
        'btnProgramSecondaryOutput
        '
        Me.btnProgramSecondaryOutput.Location = New System.Drawing.Point(206, 116)
        Me.btnProgramSecondaryOutput.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProgramSecondaryOutput.Name = "btnProgramSecondaryOutput"
        Me.btnProgramSecondaryOutput.Size = New System.Drawing.Size(71, 24)
        Me.btnProgramSecondaryOutput.TabIndex = 30
        Me.btnProgramSecondaryOutput.Text = "Program"
        Me.btnProgramSecondaryOutput.UseVisualStyleBackColor = True
        Me.btnProgramSecondaryOutput.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(151, 46)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Version"
        '
        'Isolated_Version_Display
        '
        Me.Isolated_Version_Display.Enabled = False
        Me.Isolated_Version_Display.Location = New System.Drawing.Point(197, 43)
        Me.Isolated_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Isolated_Version_Display.Name = "Isolated_Version_Display"
        Me.Isolated_Version_Display.Size = New System.Drawing.Size(81, 20)
        Me.Isolated_Version_Display.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 46)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "DeviceID"
        '
        'Isolated_DeviceID_Display
        '
        Me.Isolated_DeviceID_Display.Location = New System.Drawing.Point(78, 43)
        Me.Isolated_DeviceID_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Isolated_DeviceID_Display.Name = "Isolated_DeviceID_Display"
        Me.Isolated_DeviceID_Display.Size = New System.Drawing.Size(69, 20)
        Me.Isolated_DeviceID_Display.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 21)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Configuration"
        '
        'cbIsolatedOutputs
        '
        Me.cbIsolatedOutputs.FormattingEnabled = True
        Me.cbIsolatedOutputs.Location = New System.Drawing.Point(78, 19)
        Me.cbIsolatedOutputs.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIsolatedOutputs.Name = "cbIsolatedOutputs"
        Me.cbIsolatedOutputs.Size = New System.Drawing.Size(200, 21)
        Me.cbIsolatedOutputs.TabIndex = 1
        '
        'Output_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 243)
        Me.Controls.Add(Me.Isolated_Output_Box)
        Me.Controls.Add(Me.Program_Label)
        Me.Controls.Add(Me.Base_Board_Box)
        Me.Controls.Add(Me.Smart_Output_Box)
        Me.Controls.Add(Me.Current_Config_Label)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Output_Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Output Configuration"
        Me.Smart_Output_Box.ResumeLayout(False)
        Me.Smart_Output_Box.PerformLayout()
        Me.Base_Board_Box.ResumeLayout(False)
        Me.Base_Board_Box.PerformLayout()
        Me.Isolated_Output_Box.ResumeLayout(False)
        Me.Isolated_Output_Box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BaseBoard_Select As System.Windows.Forms.ComboBox
    Friend WithEvents ExpBoard_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Base_Program_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Current_Config_Label As System.Windows.Forms.Label
    Friend WithEvents Base_DeviceID_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Base_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Exp_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Exp_DeviceID_Display As System.Windows.Forms.TextBox
    Friend WithEvents Exp_Program_Button As System.Windows.Forms.Button
    Friend WithEvents Smart_Output_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Exp_Update_Firmware As System.Windows.Forms.Button
    Friend WithEvents Base_Board_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Base_Update_FIrmware As System.Windows.Forms.Button
    Friend WithEvents Program_Label As System.Windows.Forms.Label
    Friend WithEvents Isolated_Output_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Isolated_Update_Firmware As System.Windows.Forms.Button
    Friend WithEvents btnProgramSecondaryOutput As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Isolated_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Isolated_DeviceID_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbIsolatedOutputs As System.Windows.Forms.ComboBox
End Class

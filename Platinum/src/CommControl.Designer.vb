<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommControl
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
        Me.Channel_Box = New System.Windows.Forms.GroupBox()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Address_Select = New System.Windows.Forms.NumericUpDown()
        Me.Update_Button = New System.Windows.Forms.Button()
        Me.Terminator_Box = New System.Windows.Forms.GroupBox()
        Me.CR_LF = New System.Windows.Forms.RadioButton()
        Me.CR = New System.Windows.Forms.RadioButton()
        Me.Cont_Box = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cont_Rate = New System.Windows.Forms.NumericUpDown()
        Me.Cont_Reading = New System.Windows.Forms.CheckBox()
        Me.Cont_Peak = New System.Windows.Forms.CheckBox()
        Me.Cont_Units = New System.Windows.Forms.CheckBox()
        Me.Cont_Valley = New System.Windows.Forms.CheckBox()
        Me.Cont_Status = New System.Windows.Forms.CheckBox()
        Me.Peldenor_Mode_Box = New System.Windows.Forms.GroupBox()
        Me.Peldenor_Cont_Mode = New System.Windows.Forms.RadioButton()
        Me.Peldenor_Cmd_Mode = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Peldenor_Protocol = New System.Windows.Forms.RadioButton()
        Me.Modbus_Protocol = New System.Windows.Forms.RadioButton()
        Me.Modbus_Mode_Box = New System.Windows.Forms.GroupBox()
        Me.Modbus_Ascii = New System.Windows.Forms.RadioButton()
        Me.Modbus_RTU = New System.Windows.Forms.RadioButton()
        Me.Field_Box = New System.Windows.Forms.GroupBox()
        Me.CR_Separator = New System.Windows.Forms.RadioButton()
        Me.Space_Separator = New System.Windows.Forms.RadioButton()
        Me.Channel_Box.SuspendLayout()
        CType(Me.Address_Select, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Terminator_Box.SuspendLayout()
        Me.Cont_Box.SuspendLayout()
        CType(Me.Cont_Rate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Peldenor_Mode_Box.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Modbus_Mode_Box.SuspendLayout()
        Me.Field_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        'Channel_Box
        '
        Me.Channel_Box.Controls.Add(Me.Refresh_Button)
        Me.Channel_Box.Controls.Add(Me.Label2)
        Me.Channel_Box.Controls.Add(Me.Address_Select)
        Me.Channel_Box.Controls.Add(Me.Update_Button)
        Me.Channel_Box.Controls.Add(Me.Terminator_Box)
        Me.Channel_Box.Controls.Add(Me.Cont_Box)
        Me.Channel_Box.Controls.Add(Me.Peldenor_Mode_Box)
        Me.Channel_Box.Controls.Add(Me.GroupBox4)
        Me.Channel_Box.Controls.Add(Me.Modbus_Mode_Box)
        Me.Channel_Box.Controls.Add(Me.Field_Box)
        Me.Channel_Box.Location = New System.Drawing.Point(3, 3)
        Me.Channel_Box.Name = "Channel_Box"
        Me.Channel_Box.Size = New System.Drawing.Size(330, 349)
        Me.Channel_Box.TabIndex = 0
        Me.Channel_Box.TabStop = False
        Me.Channel_Box.Text = "USB Comm Options"
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Location = New System.Drawing.Point(244, 316)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(72, 27)
        Me.Refresh_Button.TabIndex = 24
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(151, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Address"
        '
        'Address_Select
        '
        Me.Address_Select.Location = New System.Drawing.Point(247, 275)
        Me.Address_Select.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Address_Select.Name = "Address_Select"
        Me.Address_Select.Size = New System.Drawing.Size(56, 22)
        Me.Address_Select.TabIndex = 22
        Me.Address_Select.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Update_Button
        '
        Me.Update_Button.Location = New System.Drawing.Point(166, 316)
        Me.Update_Button.Name = "Update_Button"
        Me.Update_Button.Size = New System.Drawing.Size(72, 27)
        Me.Update_Button.TabIndex = 21
        Me.Update_Button.Text = "Update"
        Me.Update_Button.UseVisualStyleBackColor = True
        Me.Update_Button.Visible = False
        '
        'Terminator_Box
        '
        Me.Terminator_Box.Controls.Add(Me.CR_LF)
        Me.Terminator_Box.Controls.Add(Me.CR)
        Me.Terminator_Box.Location = New System.Drawing.Point(217, 115)
        Me.Terminator_Box.Name = "Terminator_Box"
        Me.Terminator_Box.Size = New System.Drawing.Size(99, 70)
        Me.Terminator_Box.TabIndex = 20
        Me.Terminator_Box.TabStop = False
        Me.Terminator_Box.Text = "Terminator"
        '
        'CR_LF
        '
        Me.CR_LF.AutoSize = True
        Me.CR_LF.Location = New System.Drawing.Point(6, 21)
        Me.CR_LF.Name = "CR_LF"
        Me.CR_LF.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CR_LF.Size = New System.Drawing.Size(72, 21)
        Me.CR_LF.TabIndex = 6
        Me.CR_LF.TabStop = True
        Me.CR_LF.Text = "CR+LF"
        Me.CR_LF.UseVisualStyleBackColor = True
        '
        'CR
        '
        Me.CR.AutoSize = True
        Me.CR.Location = New System.Drawing.Point(30, 42)
        Me.CR.Name = "CR"
        Me.CR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CR.Size = New System.Drawing.Size(48, 21)
        Me.CR.TabIndex = 7
        Me.CR.TabStop = True
        Me.CR.Text = "CR"
        Me.CR.UseVisualStyleBackColor = True
        '
        'Cont_Box
        '
        Me.Cont_Box.Controls.Add(Me.Label1)
        Me.Cont_Box.Controls.Add(Me.Cont_Rate)
        Me.Cont_Box.Controls.Add(Me.Cont_Reading)
        Me.Cont_Box.Controls.Add(Me.Cont_Peak)
        Me.Cont_Box.Controls.Add(Me.Cont_Units)
        Me.Cont_Box.Controls.Add(Me.Cont_Valley)
        Me.Cont_Box.Controls.Add(Me.Cont_Status)
        Me.Cont_Box.Location = New System.Drawing.Point(10, 115)
        Me.Cont_Box.Name = "Cont_Box"
        Me.Cont_Box.Size = New System.Drawing.Size(113, 188)
        Me.Cont_Box.TabIndex = 12
        Me.Cont_Box.TabStop = False
        Me.Cont_Box.Text = "Cont. Record"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Rate"
        '
        'Cont_Rate
        '
        Me.Cont_Rate.DecimalPlaces = 1
        Me.Cont_Rate.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Cont_Rate.Location = New System.Drawing.Point(50, 21)
        Me.Cont_Rate.Maximum = New Decimal(New Integer() {1999, 0, 0, 65536})
        Me.Cont_Rate.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Cont_Rate.Name = "Cont_Rate"
        Me.Cont_Rate.Size = New System.Drawing.Size(63, 22)
        Me.Cont_Rate.TabIndex = 5
        Me.Cont_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cont_Rate.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Cont_Reading
        '
        Me.Cont_Reading.AutoSize = True
        Me.Cont_Reading.Location = New System.Drawing.Point(24, 76)
        Me.Cont_Reading.Name = "Cont_Reading"
        Me.Cont_Reading.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cont_Reading.Size = New System.Drawing.Size(83, 21)
        Me.Cont_Reading.TabIndex = 4
        Me.Cont_Reading.Text = "Reading"
        Me.Cont_Reading.UseVisualStyleBackColor = True
        '
        'Cont_Peak
        '
        Me.Cont_Peak.AutoSize = True
        Me.Cont_Peak.Location = New System.Drawing.Point(45, 103)
        Me.Cont_Peak.Name = "Cont_Peak"
        Me.Cont_Peak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cont_Peak.Size = New System.Drawing.Size(62, 21)
        Me.Cont_Peak.TabIndex = 3
        Me.Cont_Peak.Text = "Peak"
        Me.Cont_Peak.UseVisualStyleBackColor = True
        '
        'Cont_Units
        '
        Me.Cont_Units.AutoSize = True
        Me.Cont_Units.Location = New System.Drawing.Point(45, 157)
        Me.Cont_Units.Name = "Cont_Units"
        Me.Cont_Units.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cont_Units.Size = New System.Drawing.Size(62, 21)
        Me.Cont_Units.TabIndex = 2
        Me.Cont_Units.Text = "Units"
        Me.Cont_Units.UseVisualStyleBackColor = True
        '
        'Cont_Valley
        '
        Me.Cont_Valley.AutoSize = True
        Me.Cont_Valley.Location = New System.Drawing.Point(39, 130)
        Me.Cont_Valley.Name = "Cont_Valley"
        Me.Cont_Valley.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cont_Valley.Size = New System.Drawing.Size(68, 21)
        Me.Cont_Valley.TabIndex = 1
        Me.Cont_Valley.Text = "Valley"
        Me.Cont_Valley.UseVisualStyleBackColor = True
        '
        'Cont_Status
        '
        Me.Cont_Status.AutoSize = True
        Me.Cont_Status.Location = New System.Drawing.Point(37, 49)
        Me.Cont_Status.Name = "Cont_Status"
        Me.Cont_Status.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cont_Status.Size = New System.Drawing.Size(70, 21)
        Me.Cont_Status.TabIndex = 0
        Me.Cont_Status.Text = "Status"
        Me.Cont_Status.UseVisualStyleBackColor = True
        '
        'Peldenor_Mode_Box
        '
        Me.Peldenor_Mode_Box.Controls.Add(Me.Peldenor_Cont_Mode)
        Me.Peldenor_Mode_Box.Controls.Add(Me.Peldenor_Cmd_Mode)
        Me.Peldenor_Mode_Box.Location = New System.Drawing.Point(129, 115)
        Me.Peldenor_Mode_Box.Name = "Peldenor_Mode_Box"
        Me.Peldenor_Mode_Box.Size = New System.Drawing.Size(82, 70)
        Me.Peldenor_Mode_Box.TabIndex = 9
        Me.Peldenor_Mode_Box.TabStop = False
        Me.Peldenor_Mode_Box.Text = "Mode"
        '
        'Peldenor_Cont_Mode
        '
        Me.Peldenor_Cont_Mode.AutoSize = True
        Me.Peldenor_Cont_Mode.Location = New System.Drawing.Point(6, 21)
        Me.Peldenor_Cont_Mode.Name = "Peldenor_Cont_Mode"
        Me.Peldenor_Cont_Mode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Peldenor_Cont_Mode.Size = New System.Drawing.Size(58, 21)
        Me.Peldenor_Cont_Mode.TabIndex = 6
        Me.Peldenor_Cont_Mode.TabStop = True
        Me.Peldenor_Cont_Mode.Text = "Cont"
        Me.Peldenor_Cont_Mode.UseVisualStyleBackColor = True
        '
        'Peldenor_Cmd_Mode
        '
        Me.Peldenor_Cmd_Mode.AutoSize = True
        Me.Peldenor_Cmd_Mode.Location = New System.Drawing.Point(7, 42)
        Me.Peldenor_Cmd_Mode.Name = "Peldenor_Cmd_Mode"
        Me.Peldenor_Cmd_Mode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Peldenor_Cmd_Mode.Size = New System.Drawing.Size(57, 21)
        Me.Peldenor_Cmd_Mode.TabIndex = 7
        Me.Peldenor_Cmd_Mode.TabStop = True
        Me.Peldenor_Cmd_Mode.Text = "Cmd"
        Me.Peldenor_Cmd_Mode.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Peldenor_Protocol)
        Me.GroupBox4.Controls.Add(Me.Modbus_Protocol)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(148, 84)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Protocol"
        '
        'Peldenor_Protocol
        '
        Me.Peldenor_Protocol.AutoSize = True
        Me.Peldenor_Protocol.Location = New System.Drawing.Point(36, 21)
        Me.Peldenor_Protocol.Name = "Peldenor_Protocol"
        Me.Peldenor_Protocol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Peldenor_Protocol.Size = New System.Drawing.Size(75, 21)
        Me.Peldenor_Protocol.TabIndex = 6
        Me.Peldenor_Protocol.TabStop = True
        Me.Peldenor_Protocol.Text = "Peldenor"
        Me.Peldenor_Protocol.UseVisualStyleBackColor = True
        '
        'Modbus_Protocol
        '
        Me.Modbus_Protocol.AutoSize = True
        Me.Modbus_Protocol.Location = New System.Drawing.Point(32, 48)
        Me.Modbus_Protocol.Name = "Modbus_Protocol"
        Me.Modbus_Protocol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Modbus_Protocol.Size = New System.Drawing.Size(79, 21)
        Me.Modbus_Protocol.TabIndex = 7
        Me.Modbus_Protocol.TabStop = True
        Me.Modbus_Protocol.Text = "Modbus"
        Me.Modbus_Protocol.UseVisualStyleBackColor = True
        '
        'Modbus_Mode_Box
        '
        Me.Modbus_Mode_Box.Controls.Add(Me.Modbus_Ascii)
        Me.Modbus_Mode_Box.Controls.Add(Me.Modbus_RTU)
        Me.Modbus_Mode_Box.Location = New System.Drawing.Point(160, 21)
        Me.Modbus_Mode_Box.Name = "Modbus_Mode_Box"
        Me.Modbus_Mode_Box.Size = New System.Drawing.Size(156, 84)
        Me.Modbus_Mode_Box.TabIndex = 10
        Me.Modbus_Mode_Box.TabStop = False
        Me.Modbus_Mode_Box.Text = "Modbus Mode"
        '
        'Modbus_Ascii
        '
        Me.Modbus_Ascii.AutoSize = True
        Me.Modbus_Ascii.Location = New System.Drawing.Point(36, 21)
        Me.Modbus_Ascii.Name = "Modbus_Ascii"
        Me.Modbus_Ascii.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Modbus_Ascii.Size = New System.Drawing.Size(62, 21)
        Me.Modbus_Ascii.TabIndex = 6
        Me.Modbus_Ascii.TabStop = True
        Me.Modbus_Ascii.Text = "ASCII"
        Me.Modbus_Ascii.UseVisualStyleBackColor = True
        '
        'Modbus_RTU
        '
        Me.Modbus_RTU.AutoSize = True
        Me.Modbus_RTU.Location = New System.Drawing.Point(40, 48)
        Me.Modbus_RTU.Name = "Modbus_RTU"
        Me.Modbus_RTU.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Modbus_RTU.Size = New System.Drawing.Size(58, 21)
        Me.Modbus_RTU.TabIndex = 7
        Me.Modbus_RTU.TabStop = True
        Me.Modbus_RTU.Text = "RTU"
        Me.Modbus_RTU.UseVisualStyleBackColor = True
        '
        'Field_Box
        '
        Me.Field_Box.Controls.Add(Me.CR_Separator)
        Me.Field_Box.Controls.Add(Me.Space_Separator)
        Me.Field_Box.Location = New System.Drawing.Point(129, 191)
        Me.Field_Box.Name = "Field_Box"
        Me.Field_Box.Size = New System.Drawing.Size(187, 73)
        Me.Field_Box.TabIndex = 8
        Me.Field_Box.TabStop = False
        Me.Field_Box.Text = "Field Separator"
        '
        'CR_Separator
        '
        Me.CR_Separator.AutoSize = True
        Me.CR_Separator.Location = New System.Drawing.Point(32, 19)
        Me.CR_Separator.Name = "CR_Separator"
        Me.CR_Separator.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CR_Separator.Size = New System.Drawing.Size(142, 21)
        Me.CR_Separator.TabIndex = 6
        Me.CR_Separator.TabStop = True
        Me.CR_Separator.Text = "CR between fields"
        Me.CR_Separator.UseVisualStyleBackColor = True
        '
        'Space_Separator
        '
        Me.Space_Separator.AutoSize = True
        Me.Space_Separator.Location = New System.Drawing.Point(6, 46)
        Me.Space_Separator.Name = "Space_Separator"
        Me.Space_Separator.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Space_Separator.Size = New System.Drawing.Size(168, 21)
        Me.Space_Separator.TabIndex = 7
        Me.Space_Separator.TabStop = True
        Me.Space_Separator.Text = "SPACE between fields"
        Me.Space_Separator.UseVisualStyleBackColor = True
        '
        'CommControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Channel_Box)
        Me.Name = "CommControl"
        Me.Size = New System.Drawing.Size(337, 356)
        Me.Channel_Box.ResumeLayout(False)
        Me.Channel_Box.PerformLayout()
        CType(Me.Address_Select, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Terminator_Box.ResumeLayout(False)
        Me.Terminator_Box.PerformLayout()
        Me.Cont_Box.ResumeLayout(False)
        Me.Cont_Box.PerformLayout()
        CType(Me.Cont_Rate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Peldenor_Mode_Box.ResumeLayout(False)
        Me.Peldenor_Mode_Box.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Modbus_Mode_Box.ResumeLayout(False)
        Me.Modbus_Mode_Box.PerformLayout()
        Me.Field_Box.ResumeLayout(False)
        Me.Field_Box.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Channel_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Space_Separator As System.Windows.Forms.RadioButton
    Friend WithEvents CR_Separator As System.Windows.Forms.RadioButton
    Friend WithEvents Cont_Reading As System.Windows.Forms.CheckBox
    Friend WithEvents Cont_Peak As System.Windows.Forms.CheckBox
    Friend WithEvents Cont_Units As System.Windows.Forms.CheckBox
    Friend WithEvents Cont_Valley As System.Windows.Forms.CheckBox
    Friend WithEvents Cont_Status As System.Windows.Forms.CheckBox
    Friend WithEvents Cont_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Peldenor_Mode_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Peldenor_Cont_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents Peldenor_Cmd_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Peldenor_Protocol As System.Windows.Forms.RadioButton
    Friend WithEvents Modbus_Protocol As System.Windows.Forms.RadioButton
    Friend WithEvents Modbus_Mode_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Modbus_Ascii As System.Windows.Forms.RadioButton
    Friend WithEvents Modbus_RTU As System.Windows.Forms.RadioButton
    Friend WithEvents Field_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cont_Rate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Terminator_Box As System.Windows.Forms.GroupBox
    Friend WithEvents CR_LF As System.Windows.Forms.RadioButton
    Friend WithEvents CR As System.Windows.Forms.RadioButton
    Friend WithEvents Update_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Address_Select As System.Windows.Forms.NumericUpDown
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button

End Class

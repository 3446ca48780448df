<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HexFile_Loader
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
        Me.Load_Button = New System.Windows.Forms.Button()
        Me.LoadImage_Display = New System.Windows.Forms.TextBox()
        Me.Load_Address_Display = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Record_Size_Display = New System.Windows.Forms.TextBox()
        Me.Record_Type_Display = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Clear_Button = New System.Windows.Forms.Button()
        Me.Verify_Button = New System.Windows.Forms.Button()
        Me.Display_Image_Enable = New System.Windows.Forms.CheckBox()
        Me.Program_Button = New System.Windows.Forms.Button()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Program_Enable_Button = New System.Windows.Forms.Button()
        Me.Program_Reset_Button = New System.Windows.Forms.Button()
        Me.Exit_Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbFirmware = New System.Windows.Forms.Label()
        Me.lbDeviceID = New System.Windows.Forms.Label()
        Me.lbModule = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Load_Button
        '
        Me.Load_Button.Location = New System.Drawing.Point(9, 200)
        Me.Load_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Load_Button.Name = "Load_Button"
        Me.Load_Button.Size = New System.Drawing.Size(188, 32)
        Me.Load_Button.TabIndex = 0
        Me.Load_Button.Text = "Load"
        Me.Load_Button.UseVisualStyleBackColor = True
        '
        'LoadImage_Display
        '
        Me.LoadImage_Display.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadImage_Display.Location = New System.Drawing.Point(211, 27)
        Me.LoadImage_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.LoadImage_Display.Multiline = True
        Me.LoadImage_Display.Name = "LoadImage_Display"
        Me.LoadImage_Display.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.LoadImage_Display.Size = New System.Drawing.Size(441, 283)
        Me.LoadImage_Display.TabIndex = 1
        '
        'Load_Address_Display
        '
        Me.Load_Address_Display.Location = New System.Drawing.Point(88, 122)
        Me.Load_Address_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Load_Address_Display.Name = "Load_Address_Display"
        Me.Load_Address_Display.Size = New System.Drawing.Size(109, 20)
        Me.Load_Address_Display.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 124)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Load Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 149)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Record Size"
        '
        'Record_Size_Display
        '
        Me.Record_Size_Display.Location = New System.Drawing.Point(88, 147)
        Me.Record_Size_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Record_Size_Display.Name = "Record_Size_Display"
        Me.Record_Size_Display.Size = New System.Drawing.Size(109, 20)
        Me.Record_Size_Display.TabIndex = 5
        '
        'Record_Type_Display
        '
        Me.Record_Type_Display.Location = New System.Drawing.Point(88, 170)
        Me.Record_Type_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Record_Type_Display.Name = "Record_Type_Display"
        Me.Record_Type_Display.Size = New System.Drawing.Size(109, 20)
        Me.Record_Type_Display.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 172)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Record Type"
        '
        'Clear_Button
        '
        Me.Clear_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Clear_Button.Location = New System.Drawing.Point(505, 319)
        Me.Clear_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Clear_Button.Name = "Clear_Button"
        Me.Clear_Button.Size = New System.Drawing.Size(66, 32)
        Me.Clear_Button.TabIndex = 8
        Me.Clear_Button.Text = "Clear"
        Me.Clear_Button.UseVisualStyleBackColor = True
        '
        'Verify_Button
        '
        Me.Verify_Button.Location = New System.Drawing.Point(9, 239)
        Me.Verify_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Verify_Button.Name = "Verify_Button"
        Me.Verify_Button.Size = New System.Drawing.Size(188, 32)
        Me.Verify_Button.TabIndex = 9
        Me.Verify_Button.Text = "Verify"
        Me.Verify_Button.UseVisualStyleBackColor = True
        '
        'Display_Image_Enable
        '
        Me.Display_Image_Enable.AutoSize = True
        Me.Display_Image_Enable.Checked = True
        Me.Display_Image_Enable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Display_Image_Enable.Location = New System.Drawing.Point(213, 325)
        Me.Display_Image_Enable.Margin = New System.Windows.Forms.Padding(2)
        Me.Display_Image_Enable.Name = "Display_Image_Enable"
        Me.Display_Image_Enable.Size = New System.Drawing.Size(105, 17)
        Me.Display_Image_Enable.TabIndex = 10
        Me.Display_Image_Enable.Text = "Display Contents"
        Me.Display_Image_Enable.UseVisualStyleBackColor = True
        '
        'Program_Button
        '
        Me.Program_Button.Enabled = False
        Me.Program_Button.Location = New System.Drawing.Point(9, 278)
        Me.Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Program_Button.Name = "Program_Button"
        Me.Program_Button.Size = New System.Drawing.Size(188, 32)
        Me.Program_Button.TabIndex = 11
        Me.Program_Button.Text = "Program"
        Me.Program_Button.UseVisualStyleBackColor = True
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(435, 320)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(66, 32)
        Me.Refresh_Button.TabIndex = 14
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Program_Enable_Button
        '
        Me.Program_Enable_Button.Location = New System.Drawing.Point(9, 27)
        Me.Program_Enable_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Program_Enable_Button.Name = "Program_Enable_Button"
        Me.Program_Enable_Button.Size = New System.Drawing.Size(188, 37)
        Me.Program_Enable_Button.TabIndex = 17
        Me.Program_Enable_Button.Text = "Program Enable"
        Me.Program_Enable_Button.UseVisualStyleBackColor = True
        '
        'Program_Reset_Button
        '
        Me.Program_Reset_Button.Location = New System.Drawing.Point(9, 68)
        Me.Program_Reset_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Program_Reset_Button.Name = "Program_Reset_Button"
        Me.Program_Reset_Button.Size = New System.Drawing.Size(188, 37)
        Me.Program_Reset_Button.TabIndex = 18
        Me.Program_Reset_Button.Text = "Reset"
        Me.Program_Reset_Button.UseVisualStyleBackColor = True
        '
        'Exit_Button
        '
        Me.Exit_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_Button.Location = New System.Drawing.Point(586, 319)
        Me.Exit_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Exit_Button.Name = "Exit_Button"
        Me.Exit_Button.Size = New System.Drawing.Size(66, 32)
        Me.Exit_Button.TabIndex = 20
        Me.Exit_Button.Text = "Exit"
        Me.Exit_Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(397, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Device ID:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(530, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Firmware:"
        '
        'lbFirmware
        '
        Me.lbFirmware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbFirmware.AutoSize = True
        Me.lbFirmware.Location = New System.Drawing.Point(578, 6)
        Me.lbFirmware.Name = "lbFirmware"
        Me.lbFirmware.Size = New System.Drawing.Size(0, 13)
        Me.lbFirmware.TabIndex = 21
        '
        'lbDeviceID
        '
        Me.lbDeviceID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDeviceID.AutoSize = True
        Me.lbDeviceID.Location = New System.Drawing.Point(456, 6)
        Me.lbDeviceID.Name = "lbDeviceID"
        Me.lbDeviceID.Size = New System.Drawing.Size(0, 13)
        Me.lbDeviceID.TabIndex = 21
        '
        'lbModule
        '
        Me.lbModule.AutoSize = True
        Me.lbModule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbModule.Location = New System.Drawing.Point(10, 6)
        Me.lbModule.Name = "lbModule"
        Me.lbModule.Size = New System.Drawing.Size(55, 16)
        Me.lbModule.TabIndex = 22
        Me.lbModule.Text = "Label6"
        '
        'HexFile_Loader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbModule)
        Me.Controls.Add(Me.lbFirmware)
        Me.Controls.Add(Me.lbDeviceID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Program_Reset_Button)
        Me.Controls.Add(Me.Exit_Button)
        Me.Controls.Add(Me.Program_Enable_Button)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.Program_Button)
        Me.Controls.Add(Me.Display_Image_Enable)
        Me.Controls.Add(Me.Verify_Button)
        Me.Controls.Add(Me.Clear_Button)
        Me.Controls.Add(Me.Record_Type_Display)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Record_Size_Display)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Load_Address_Display)
        Me.Controls.Add(Me.LoadImage_Display)
        Me.Controls.Add(Me.Load_Button)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "HexFile_Loader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Firmware Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Load_Button As System.Windows.Forms.Button
    Friend WithEvents LoadImage_Display As System.Windows.Forms.TextBox
    Friend WithEvents Load_Address_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Record_Size_Display As System.Windows.Forms.TextBox
    Friend WithEvents Record_Type_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Clear_Button As System.Windows.Forms.Button
    Friend WithEvents Verify_Button As System.Windows.Forms.Button
    Friend WithEvents Display_Image_Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Program_Button As System.Windows.Forms.Button
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Program_Enable_Button As System.Windows.Forms.Button
    Friend WithEvents Program_Reset_Button As System.Windows.Forms.Button
    Friend WithEvents Exit_Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbFirmware As System.Windows.Forms.Label
    Friend WithEvents lbDeviceID As System.Windows.Forms.Label
    Friend WithEvents lbModule As System.Windows.Forms.Label
End Class

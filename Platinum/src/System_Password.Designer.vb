<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class System_Password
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.User_Password_Box = New System.Windows.Forms.TextBox()
        Me.User_Password_Button = New System.Windows.Forms.Button()
        Me.Calculated_Password_Label = New System.Windows.Forms.Label()
        Me.Protect_Button = New System.Windows.Forms.Button()
        Me.Update_DeviceID_Button = New System.Windows.Forms.Button()
        Me.Device_Password_Box = New System.Windows.Forms.TextBox()
        Me.gbDeviceID = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Save_Button = New System.Windows.Forms.Button()
        Me.gbDeviceID.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(281, 245)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(354, 245)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(50, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Password "
        '
        'User_Password_Box
        '
        Me.User_Password_Box.Location = New System.Drawing.Point(53, 46)
        Me.User_Password_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.User_Password_Box.Name = "User_Password_Box"
        Me.User_Password_Box.Size = New System.Drawing.Size(194, 20)
        Me.User_Password_Box.TabIndex = 2
        '
        'User_Password_Button
        '
        Me.User_Password_Button.Location = New System.Drawing.Point(294, 24)
        Me.User_Password_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.User_Password_Button.Name = "User_Password_Button"
        Me.User_Password_Button.Size = New System.Drawing.Size(67, 24)
        Me.User_Password_Button.TabIndex = 3
        Me.User_Password_Button.Text = "Unlock"
        Me.User_Password_Button.UseVisualStyleBackColor = True
        Me.User_Password_Button.Visible = False
        '
        'Calculated_Password_Label
        '
        Me.Calculated_Password_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Calculated_Password_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calculated_Password_Label.Location = New System.Drawing.Point(0, 9)
        Me.Calculated_Password_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Calculated_Password_Label.Name = "Calculated_Password_Label"
        Me.Calculated_Password_Label.Size = New System.Drawing.Size(461, 24)
        Me.Calculated_Password_Label.TabIndex = 4
        Me.Calculated_Password_Label.Text = "Password Failed, Unit Locked"
        Me.Calculated_Password_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Protect_Button
        '
        Me.Protect_Button.Location = New System.Drawing.Point(294, 51)
        Me.Protect_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Protect_Button.Name = "Protect_Button"
        Me.Protect_Button.Size = New System.Drawing.Size(67, 24)
        Me.Protect_Button.TabIndex = 7
        Me.Protect_Button.Text = "Protect"
        Me.Protect_Button.UseVisualStyleBackColor = True
        '
        'Update_DeviceID_Button
        '
        Me.Update_DeviceID_Button.Location = New System.Drawing.Point(294, 32)
        Me.Update_DeviceID_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Update_DeviceID_Button.Name = "Update_DeviceID_Button"
        Me.Update_DeviceID_Button.Size = New System.Drawing.Size(67, 26)
        Me.Update_DeviceID_Button.TabIndex = 9
        Me.Update_DeviceID_Button.Text = "Update"
        Me.Update_DeviceID_Button.UseVisualStyleBackColor = True
        '
        'Device_Password_Box
        '
        Me.Device_Password_Box.Location = New System.Drawing.Point(53, 38)
        Me.Device_Password_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Device_Password_Box.Name = "Device_Password_Box"
        Me.Device_Password_Box.Size = New System.Drawing.Size(194, 20)
        Me.Device_Password_Box.TabIndex = 11
        '
        'gbDeviceID
        '
        Me.gbDeviceID.Controls.Add(Me.Update_DeviceID_Button)
        Me.gbDeviceID.Controls.Add(Me.Label3)
        Me.gbDeviceID.Controls.Add(Me.Label2)
        Me.gbDeviceID.Controls.Add(Me.Device_Password_Box)
        Me.gbDeviceID.Location = New System.Drawing.Point(47, 150)
        Me.gbDeviceID.Name = "gbDeviceID"
        Me.gbDeviceID.Size = New System.Drawing.Size(374, 82)
        Me.gbDeviceID.TabIndex = 13
        Me.gbDeviceID.TabStop = False
        Me.gbDeviceID.Text = "Change Device ID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label3.Location = New System.Drawing.Point(50, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Hex format, example: 007691AD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(50, 23)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Current Device ID"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.User_Password_Button)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Protect_Button)
        Me.GroupBox2.Controls.Add(Me.User_Password_Box)
        Me.GroupBox2.Location = New System.Drawing.Point(47, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 87)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Unlock/Lock Device"
        '
        'Save_Button
        '
        Me.Save_Button.Location = New System.Drawing.Point(159, 245)
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Size = New System.Drawing.Size(116, 23)
        Me.Save_Button.TabIndex = 8
        Me.Save_Button.Text = "Save Password"
        Me.Save_Button.UseVisualStyleBackColor = True
        '
        'System_Password
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(461, 280)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Save_Button)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbDeviceID)
        Me.Controls.Add(Me.Calculated_Password_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "System_Password"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enable/Disable Production Functions"
        Me.gbDeviceID.ResumeLayout(False)
        Me.gbDeviceID.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents User_Password_Box As System.Windows.Forms.TextBox
    Friend WithEvents User_Password_Button As System.Windows.Forms.Button
    Friend WithEvents Calculated_Password_Label As System.Windows.Forms.Label
    Friend WithEvents Protect_Button As System.Windows.Forms.Button
    Friend WithEvents Update_DeviceID_Button As System.Windows.Forms.Button
    Friend WithEvents Device_Password_Box As System.Windows.Forms.TextBox
    Friend WithEvents gbDeviceID As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Save_Button As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnSetupForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConnSetupForm))
    Me.AvailablePorts = New System.Windows.Forms.ComboBox()
    Me.NumDeviceAddress = New System.Windows.Forms.NumericUpDown()
    Me.RefreshPortList = New System.Windows.Forms.Button()
    Me.chbForceModbusRTU = New System.Windows.Forms.CheckBox()
    Me.chbAutoUsb = New System.Windows.Forms.CheckBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.btnConnect = New System.Windows.Forms.Button()
    Me.gbProtocol = New System.Windows.Forms.GroupBox()
    Me.cbProtocol = New System.Windows.Forms.ComboBox()
    Me.cbConnectionType = New System.Windows.Forms.ComboBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.StopBits_Select = New System.Windows.Forms.ComboBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.DataBits_Select = New System.Windows.Forms.ComboBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Parity_Select = New System.Windows.Forms.ComboBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.BaudRate_Select = New System.Windows.Forms.ComboBox()
    Me.gbComm = New System.Windows.Forms.GroupBox()
    Me.gbTcp = New System.Windows.Forms.GroupBox()
    Me.Port_Box = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.IP_Address_Box = New System.Windows.Forms.TextBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.gbSerial = New System.Windows.Forms.GroupBox()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.lbOffline = New System.Windows.Forms.Label()
    Me.chbAutoSaveSettings = New System.Windows.Forms.CheckBox()
    Me.chbAutoReconnect = New System.Windows.Forms.CheckBox()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    CType(Me.NumDeviceAddress, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gbProtocol.SuspendLayout()
    Me.gbComm.SuspendLayout()
    Me.gbTcp.SuspendLayout()
    Me.gbSerial.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'AvailablePorts
    '
    Me.AvailablePorts.FormattingEnabled = True
    Me.AvailablePorts.Items.AddRange(New Object() {"COM16"})
    Me.AvailablePorts.Location = New System.Drawing.Point(58, 23)
    Me.AvailablePorts.Margin = New System.Windows.Forms.Padding(2)
    Me.AvailablePorts.Name = "AvailablePorts"
    Me.AvailablePorts.Size = New System.Drawing.Size(95, 21)
    Me.AvailablePorts.TabIndex = 2
    '
    'NumDeviceAddress
    '
    Me.NumDeviceAddress.Hexadecimal = True
    Me.NumDeviceAddress.Location = New System.Drawing.Point(19, 26)
    Me.NumDeviceAddress.Margin = New System.Windows.Forms.Padding(2)
    Me.NumDeviceAddress.Maximum = New Decimal(New Integer() {257, 0, 0, 0})
    Me.NumDeviceAddress.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
    Me.NumDeviceAddress.Name = "NumDeviceAddress"
    Me.NumDeviceAddress.Size = New System.Drawing.Size(49, 20)
    Me.NumDeviceAddress.TabIndex = 14
    Me.NumDeviceAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NumDeviceAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'RefreshPortList
    '
    Me.RefreshPortList.AutoSize = True
    Me.RefreshPortList.Image = CType(resources.GetObject("RefreshPortList.Image"), System.Drawing.Image)
    Me.RefreshPortList.Location = New System.Drawing.Point(162, 22)
    Me.RefreshPortList.Margin = New System.Windows.Forms.Padding(2)
    Me.RefreshPortList.Name = "RefreshPortList"
    Me.RefreshPortList.Size = New System.Drawing.Size(28, 22)
    Me.RefreshPortList.TabIndex = 22
    Me.RefreshPortList.UseVisualStyleBackColor = True
    '
    'chbForceModbusRTU
    '
    Me.chbForceModbusRTU.AutoSize = True
    Me.chbForceModbusRTU.Checked = True
    Me.chbForceModbusRTU.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbForceModbusRTU.Location = New System.Drawing.Point(31, 66)
    Me.chbForceModbusRTU.Margin = New System.Windows.Forms.Padding(2)
    Me.chbForceModbusRTU.Name = "chbForceModbusRTU"
    Me.chbForceModbusRTU.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chbForceModbusRTU.Size = New System.Drawing.Size(120, 17)
    Me.chbForceModbusRTU.TabIndex = 40
    Me.chbForceModbusRTU.Text = "Force Modbus RTU"
    Me.chbForceModbusRTU.UseVisualStyleBackColor = True
    '
    'chbAutoUsb
    '
    Me.chbAutoUsb.AutoSize = True
    Me.chbAutoUsb.Location = New System.Drawing.Point(68, -1)
    Me.chbAutoUsb.Name = "chbAutoUsb"
    Me.chbAutoUsb.Size = New System.Drawing.Size(93, 17)
    Me.chbAutoUsb.TabIndex = 37
    Me.chbAutoUsb.Text = "Auto Discover"
    Me.chbAutoUsb.UseVisualStyleBackColor = True
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(28, 27)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(26, 13)
    Me.Label4.TabIndex = 38
    Me.Label4.Text = "Port"
    '
    'btnConnect
    '
    Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnConnect.Location = New System.Drawing.Point(377, 200)
    Me.btnConnect.Name = "btnConnect"
    Me.btnConnect.Size = New System.Drawing.Size(136, 32)
    Me.btnConnect.TabIndex = 44
    Me.btnConnect.Text = "Connect"
    Me.btnConnect.UseVisualStyleBackColor = True
    '
    'gbProtocol
    '
    Me.gbProtocol.Controls.Add(Me.cbProtocol)
    Me.gbProtocol.Controls.Add(Me.chbForceModbusRTU)
    Me.gbProtocol.Location = New System.Drawing.Point(12, 86)
    Me.gbProtocol.Name = "gbProtocol"
    Me.gbProtocol.Size = New System.Drawing.Size(185, 88)
    Me.gbProtocol.TabIndex = 46
    Me.gbProtocol.TabStop = False
    Me.gbProtocol.Text = "2. Select Communication Protocol"
    '
    'cbProtocol
    '
    Me.cbProtocol.FormattingEnabled = True
    Me.cbProtocol.Location = New System.Drawing.Point(31, 35)
    Me.cbProtocol.Name = "cbProtocol"
    Me.cbProtocol.Size = New System.Drawing.Size(120, 21)
    Me.cbProtocol.TabIndex = 41
    '
    'cbConnectionType
    '
    Me.cbConnectionType.FormattingEnabled = True
    Me.cbConnectionType.Location = New System.Drawing.Point(31, 27)
    Me.cbConnectionType.Name = "cbConnectionType"
    Me.cbConnectionType.Size = New System.Drawing.Size(120, 21)
    Me.cbConnectionType.TabIndex = 9
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(172, 58)
    Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(49, 13)
    Me.Label2.TabIndex = 54
    Me.Label2.Text = "Stop Bits"
    '
    'StopBits_Select
    '
    Me.StopBits_Select.FormattingEnabled = True
    Me.StopBits_Select.Location = New System.Drawing.Point(225, 53)
    Me.StopBits_Select.Margin = New System.Windows.Forms.Padding(2)
    Me.StopBits_Select.Name = "StopBits_Select"
    Me.StopBits_Select.Size = New System.Drawing.Size(79, 21)
    Me.StopBits_Select.TabIndex = 53
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(171, 29)
    Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(50, 13)
    Me.Label3.TabIndex = 52
    Me.Label3.Text = "Data Bits"
    '
    'DataBits_Select
    '
    Me.DataBits_Select.FormattingEnabled = True
    Me.DataBits_Select.Location = New System.Drawing.Point(225, 26)
    Me.DataBits_Select.Margin = New System.Windows.Forms.Padding(2)
    Me.DataBits_Select.Name = "DataBits_Select"
    Me.DataBits_Select.Size = New System.Drawing.Size(79, 21)
    Me.DataBits_Select.TabIndex = 51
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(41, 58)
    Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(33, 13)
    Me.Label5.TabIndex = 50
    Me.Label5.Text = "Parity"
    '
    'Parity_Select
    '
    Me.Parity_Select.FormattingEnabled = True
    Me.Parity_Select.Location = New System.Drawing.Point(77, 53)
    Me.Parity_Select.Margin = New System.Windows.Forms.Padding(2)
    Me.Parity_Select.Name = "Parity_Select"
    Me.Parity_Select.Size = New System.Drawing.Size(80, 21)
    Me.Parity_Select.TabIndex = 49
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(16, 29)
    Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(58, 13)
    Me.Label6.TabIndex = 48
    Me.Label6.Text = "Baud Rate"
    '
    'BaudRate_Select
    '
    Me.BaudRate_Select.FormatString = "N0"
    Me.BaudRate_Select.FormattingEnabled = True
    Me.BaudRate_Select.Location = New System.Drawing.Point(77, 26)
    Me.BaudRate_Select.Margin = New System.Windows.Forms.Padding(2)
    Me.BaudRate_Select.Name = "BaudRate_Select"
    Me.BaudRate_Select.Size = New System.Drawing.Size(80, 21)
    Me.BaudRate_Select.TabIndex = 47
    '
    'gbComm
    '
    Me.gbComm.Controls.Add(Me.Label4)
    Me.gbComm.Controls.Add(Me.chbAutoUsb)
    Me.gbComm.Controls.Add(Me.RefreshPortList)
    Me.gbComm.Controls.Add(Me.AvailablePorts)
    Me.gbComm.Location = New System.Drawing.Point(203, 12)
    Me.gbComm.Name = "gbComm"
    Me.gbComm.Size = New System.Drawing.Size(221, 68)
    Me.gbComm.TabIndex = 59
    Me.gbComm.TabStop = False
    Me.gbComm.Text = "Comm Port"
    '
    'gbTcp
    '
    Me.gbTcp.Controls.Add(Me.Port_Box)
    Me.gbTcp.Controls.Add(Me.Label8)
    Me.gbTcp.Controls.Add(Me.IP_Address_Box)
    Me.gbTcp.Controls.Add(Me.Label7)
    Me.gbTcp.Location = New System.Drawing.Point(204, 12)
    Me.gbTcp.Name = "gbTcp"
    Me.gbTcp.Size = New System.Drawing.Size(219, 67)
    Me.gbTcp.TabIndex = 59
    Me.gbTcp.TabStop = False
    Me.gbTcp.Text = "TCP/IP Connection"
    '
    'Port_Box
    '
    Me.Port_Box.Location = New System.Drawing.Point(79, 42)
    Me.Port_Box.Margin = New System.Windows.Forms.Padding(2)
    Me.Port_Box.Name = "Port_Box"
    Me.Port_Box.Size = New System.Drawing.Size(45, 20)
    Me.Port_Box.TabIndex = 58
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(17, 23)
    Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(58, 13)
    Me.Label8.TabIndex = 55
    Me.Label8.Text = "IP Address"
    '
    'IP_Address_Box
    '
    Me.IP_Address_Box.Location = New System.Drawing.Point(79, 18)
    Me.IP_Address_Box.Margin = New System.Windows.Forms.Padding(2)
    Me.IP_Address_Box.Name = "IP_Address_Box"
    Me.IP_Address_Box.Size = New System.Drawing.Size(130, 20)
    Me.IP_Address_Box.TabIndex = 56
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(49, 45)
    Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(26, 13)
    Me.Label7.TabIndex = 57
    Me.Label7.Text = "Port"
    '
    'gbSerial
    '
    Me.gbSerial.Controls.Add(Me.BaudRate_Select)
    Me.gbSerial.Controls.Add(Me.Label6)
    Me.gbSerial.Controls.Add(Me.Parity_Select)
    Me.gbSerial.Controls.Add(Me.Label5)
    Me.gbSerial.Controls.Add(Me.DataBits_Select)
    Me.gbSerial.Controls.Add(Me.Label3)
    Me.gbSerial.Controls.Add(Me.StopBits_Select)
    Me.gbSerial.Controls.Add(Me.Label2)
    Me.gbSerial.Location = New System.Drawing.Point(203, 86)
    Me.gbSerial.Name = "gbSerial"
    Me.gbSerial.Size = New System.Drawing.Size(319, 88)
    Me.gbSerial.TabIndex = 0
    Me.gbSerial.TabStop = False
    Me.gbSerial.Text = "Serial Parameters"
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.cbConnectionType)
    Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(185, 68)
    Me.GroupBox4.TabIndex = 65
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "1. Select Connection Type"
    '
    'lbOffline
    '
    Me.lbOffline.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbOffline.Location = New System.Drawing.Point(156, 203)
    Me.lbOffline.Name = "lbOffline"
    Me.lbOffline.Size = New System.Drawing.Size(200, 23)
    Me.lbOffline.TabIndex = 66
    Me.lbOffline.Text = "Offline Mode"
    Me.lbOffline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'chbAutoSaveSettings
    '
    Me.chbAutoSaveSettings.AutoSize = True
    Me.chbAutoSaveSettings.Checked = True
    Me.chbAutoSaveSettings.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chbAutoSaveSettings.Location = New System.Drawing.Point(22, 209)
    Me.chbAutoSaveSettings.Name = "chbAutoSaveSettings"
    Me.chbAutoSaveSettings.Size = New System.Drawing.Size(92, 17)
    Me.chbAutoSaveSettings.TabIndex = 67
    Me.chbAutoSaveSettings.Text = "Save Settings"
    Me.chbAutoSaveSettings.UseVisualStyleBackColor = True
    '
    'chbAutoReconnect
    '
    Me.chbAutoReconnect.AutoSize = True
    Me.chbAutoReconnect.Location = New System.Drawing.Point(22, 186)
    Me.chbAutoReconnect.Name = "chbAutoReconnect"
    Me.chbAutoReconnect.Size = New System.Drawing.Size(128, 17)
    Me.chbAutoReconnect.TabIndex = 68
    Me.chbAutoReconnect.Text = "Auto Connect at Start"
    Me.chbAutoReconnect.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.NumDeviceAddress)
    Me.GroupBox1.Location = New System.Drawing.Point(430, 13)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(92, 67)
    Me.GroupBox1.TabIndex = 69
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Device Addr"
    '
    'ConnSetupForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ClientSize = New System.Drawing.Size(529, 247)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.chbAutoReconnect)
    Me.Controls.Add(Me.gbTcp)
    Me.Controls.Add(Me.chbAutoSaveSettings)
    Me.Controls.Add(Me.lbOffline)
    Me.Controls.Add(Me.gbSerial)
    Me.Controls.Add(Me.btnConnect)
    Me.Controls.Add(Me.gbProtocol)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.gbComm)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(2)
    Me.Name = "ConnSetupForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Communication Setup"
    CType(Me.NumDeviceAddress, System.ComponentModel.ISupportInitialize).EndInit()
    Me.gbProtocol.ResumeLayout(False)
    Me.gbProtocol.PerformLayout()
    Me.gbComm.ResumeLayout(False)
    Me.gbComm.PerformLayout()
    Me.gbTcp.ResumeLayout(False)
    Me.gbTcp.PerformLayout()
    Me.gbSerial.ResumeLayout(False)
    Me.gbSerial.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents AvailablePorts As System.Windows.Forms.ComboBox
  Friend WithEvents NumDeviceAddress As System.Windows.Forms.NumericUpDown
  Friend WithEvents RefreshPortList As System.Windows.Forms.Button
  Friend WithEvents chbForceModbusRTU As System.Windows.Forms.CheckBox
  Friend WithEvents chbAutoUsb As System.Windows.Forms.CheckBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents btnConnect As System.Windows.Forms.Button
  Friend WithEvents gbProtocol As System.Windows.Forms.GroupBox
  Friend WithEvents cbProtocol As System.Windows.Forms.ComboBox
  Friend WithEvents cbConnectionType As System.Windows.Forms.ComboBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents StopBits_Select As System.Windows.Forms.ComboBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents DataBits_Select As System.Windows.Forms.ComboBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Parity_Select As System.Windows.Forms.ComboBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents BaudRate_Select As System.Windows.Forms.ComboBox
  Friend WithEvents gbComm As System.Windows.Forms.GroupBox
  Friend WithEvents gbSerial As System.Windows.Forms.GroupBox
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents gbTcp As System.Windows.Forms.GroupBox
  Friend WithEvents Port_Box As System.Windows.Forms.TextBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents IP_Address_Box As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents lbOffline As System.Windows.Forms.Label
  Friend WithEvents chbAutoSaveSettings As System.Windows.Forms.CheckBox
  Friend WithEvents chbAutoReconnect As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class

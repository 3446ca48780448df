<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Comms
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
        Me.Baud_Rate_Select = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Parity_Select = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Data_Bits_Select = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Stop_Bits_Select = New System.Windows.Forms.ComboBox()
        Me.Serial_RS485 = New System.Windows.Forms.RadioButton()
        Me.Serial_RS232 = New System.Windows.Forms.RadioButton()
        Me.Serial_Parameter_Box = New System.Windows.Forms.GroupBox()
        Me.Serial_Parameters_Update_Button = New System.Windows.Forms.Button()
        Me.Serial_Parameters_Refresh = New System.Windows.Forms.Button()
        Me.SER_CommControl = New Platinum.CommControl()
        Me.CommControl3 = New Platinum.CommControl()
        Me.ETH_CommControl = New Platinum.CommControl()
        Me.USB_CommControl = New Platinum.CommControl()
        Me.Serial_Parameter_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        'Baud_Rate_Select
        '
        Me.Baud_Rate_Select.FormattingEnabled = True
        Me.Baud_Rate_Select.Items.AddRange(New Object() {"300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.Baud_Rate_Select.Location = New System.Drawing.Point(75, 75)
        Me.Baud_Rate_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Baud_Rate_Select.Name = "Baud_Rate_Select"
        Me.Baud_Rate_Select.Size = New System.Drawing.Size(60, 21)
        Me.Baud_Rate_Select.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 77)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Baud Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 102)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Parity"
        '
        'Parity_Select
        '
        Me.Parity_Select.FormattingEnabled = True
        Me.Parity_Select.Items.AddRange(New Object() {"NONE", "ODD", "EVEN"})
        Me.Parity_Select.Location = New System.Drawing.Point(75, 99)
        Me.Parity_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Parity_Select.Name = "Parity_Select"
        Me.Parity_Select.Size = New System.Drawing.Size(60, 21)
        Me.Parity_Select.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 126)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Data Bits"
        '
        'Data_Bits_Select
        '
        Me.Data_Bits_Select.FormattingEnabled = True
        Me.Data_Bits_Select.Items.AddRange(New Object() {"7 Bits", "8 Bits"})
        Me.Data_Bits_Select.Location = New System.Drawing.Point(75, 124)
        Me.Data_Bits_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Data_Bits_Select.Name = "Data_Bits_Select"
        Me.Data_Bits_Select.Size = New System.Drawing.Size(60, 21)
        Me.Data_Bits_Select.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 150)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Stop Bits"
        '
        'Stop_Bits_Select
        '
        Me.Stop_Bits_Select.FormattingEnabled = True
        Me.Stop_Bits_Select.Items.AddRange(New Object() {"1 Stop", "2 Stop"})
        Me.Stop_Bits_Select.Location = New System.Drawing.Point(75, 148)
        Me.Stop_Bits_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Stop_Bits_Select.Name = "Stop_Bits_Select"
        Me.Stop_Bits_Select.Size = New System.Drawing.Size(60, 21)
        Me.Stop_Bits_Select.TabIndex = 10
        '
        'Serial_RS485
        '
        Me.Serial_RS485.AutoSize = True
        Me.Serial_RS485.Location = New System.Drawing.Point(7, 26)
        Me.Serial_RS485.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_RS485.Name = "Serial_RS485"
        Me.Serial_RS485.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Serial_RS485.Size = New System.Drawing.Size(58, 17)
        Me.Serial_RS485.TabIndex = 12
        Me.Serial_RS485.TabStop = True
        Me.Serial_RS485.Text = "RS485"
        Me.Serial_RS485.UseVisualStyleBackColor = True
        '
        'Serial_RS232
        '
        Me.Serial_RS232.AutoSize = True
        Me.Serial_RS232.Location = New System.Drawing.Point(7, 48)
        Me.Serial_RS232.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_RS232.Name = "Serial_RS232"
        Me.Serial_RS232.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Serial_RS232.Size = New System.Drawing.Size(58, 17)
        Me.Serial_RS232.TabIndex = 13
        Me.Serial_RS232.TabStop = True
        Me.Serial_RS232.Text = "RS232"
        Me.Serial_RS232.UseVisualStyleBackColor = True
        '
        'Serial_Parameter_Box
        '
        Me.Serial_Parameter_Box.Controls.Add(Me.Serial_Parameters_Update_Button)
        Me.Serial_Parameter_Box.Controls.Add(Me.Serial_Parameters_Refresh)
        Me.Serial_Parameter_Box.Controls.Add(Me.Serial_RS232)
        Me.Serial_Parameter_Box.Controls.Add(Me.Label4)
        Me.Serial_Parameter_Box.Controls.Add(Me.Stop_Bits_Select)
        Me.Serial_Parameter_Box.Controls.Add(Me.Serial_RS485)
        Me.Serial_Parameter_Box.Controls.Add(Me.Label3)
        Me.Serial_Parameter_Box.Controls.Add(Me.Data_Bits_Select)
        Me.Serial_Parameter_Box.Controls.Add(Me.Label2)
        Me.Serial_Parameter_Box.Controls.Add(Me.Parity_Select)
        Me.Serial_Parameter_Box.Controls.Add(Me.Label1)
        Me.Serial_Parameter_Box.Controls.Add(Me.Baud_Rate_Select)
        Me.Serial_Parameter_Box.Location = New System.Drawing.Point(269, 314)
        Me.Serial_Parameter_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_Parameter_Box.Name = "Serial_Parameter_Box"
        Me.Serial_Parameter_Box.Padding = New System.Windows.Forms.Padding(2)
        Me.Serial_Parameter_Box.Size = New System.Drawing.Size(247, 227)
        Me.Serial_Parameter_Box.TabIndex = 14
        Me.Serial_Parameter_Box.TabStop = False
        Me.Serial_Parameter_Box.Text = "Serial Parameters"
        '
        'Serial_Parameters_Update_Button
        '
        Me.Serial_Parameters_Update_Button.Location = New System.Drawing.Point(130, 200)
        Me.Serial_Parameters_Update_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_Parameters_Update_Button.Name = "Serial_Parameters_Update_Button"
        Me.Serial_Parameters_Update_Button.Size = New System.Drawing.Size(54, 22)
        Me.Serial_Parameters_Update_Button.TabIndex = 25
        Me.Serial_Parameters_Update_Button.Text = "Update"
        Me.Serial_Parameters_Update_Button.UseVisualStyleBackColor = True
        '
        'Serial_Parameters_Refresh
        '
        Me.Serial_Parameters_Refresh.Location = New System.Drawing.Point(188, 200)
        Me.Serial_Parameters_Refresh.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_Parameters_Refresh.Name = "Serial_Parameters_Refresh"
        Me.Serial_Parameters_Refresh.Size = New System.Drawing.Size(54, 22)
        Me.Serial_Parameters_Refresh.TabIndex = 24
        Me.Serial_Parameters_Refresh.Text = "Refresh"
        Me.Serial_Parameters_Refresh.UseVisualStyleBackColor = True
        '
        'SER_CommControl
        '
        Me.SER_CommControl.AutoRefresh_Enable = False
        Me.SER_CommControl.Channel_Name = "Serial Comm Options"
        Me.SER_CommControl.Continuous_Rate = 0.1!
        Me.SER_CommControl.Device_Address = 0
        Me.SER_CommControl.Location = New System.Drawing.Point(11, 312)
        Me.SER_CommControl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SER_CommControl.Modbus_Mode = Platinum.CommControl.Modbus_Modes.RTU
        Me.SER_CommControl.Name = "SER_CommControl"
        Me.SER_CommControl.Peldenor_Mode = Platinum.CommControl.Peldenor_Modes.COMMAND
        Me.SER_CommControl.Protocol = Platinum.CommControl.Protocol_Modes.PELDENOR
        Me.SER_CommControl.Record_Peak = False
        Me.SER_CommControl.Record_Reading = False
        Me.SER_CommControl.Record_Separator = Platinum.CommControl.Field_Separators.CR
        Me.SER_CommControl.Record_Status = False
        Me.SER_CommControl.Record_Terminator = Platinum.CommControl.Record_Terminators.CR
        Me.SER_CommControl.Record_Units = False
        Me.SER_CommControl.Record_Valley = False
        Me.SER_CommControl.Size = New System.Drawing.Size(250, 299)
        Me.SER_CommControl.TabIndex = 3
        Me.SER_CommControl.Tag = "2"
        '
        'CommControl3
        '
        Me.CommControl3.AutoRefresh_Enable = False
        Me.CommControl3.Channel_Name = "USB Comm Options"
        Me.CommControl3.Continuous_Rate = 0.1!
        Me.CommControl3.Device_Address = 0
        Me.CommControl3.Location = New System.Drawing.Point(51, 385)
        Me.CommControl3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CommControl3.Modbus_Mode = Platinum.CommControl.Modbus_Modes.RTU
        Me.CommControl3.Name = "CommControl3"
        Me.CommControl3.Peldenor_Mode = Platinum.CommControl.Peldenor_Modes.COMMAND
        Me.CommControl3.Protocol = Platinum.CommControl.Protocol_Modes.PELDENOR
        Me.CommControl3.Record_Peak = False
        Me.CommControl3.Record_Reading = False
        Me.CommControl3.Record_Separator = Platinum.CommControl.Field_Separators.CR
        Me.CommControl3.Record_Status = False
        Me.CommControl3.Record_Terminator = Platinum.CommControl.Record_Terminators.CR
        Me.CommControl3.Record_Units = False
        Me.CommControl3.Record_Valley = False
        Me.CommControl3.Size = New System.Drawing.Size(6, 6)
        Me.CommControl3.TabIndex = 2
        '
        'ETH_CommControl
        '
        Me.ETH_CommControl.AutoRefresh_Enable = False
        Me.ETH_CommControl.Channel_Name = "Ethernet Comm Options"
        Me.ETH_CommControl.Continuous_Rate = 0.1!
        Me.ETH_CommControl.Device_Address = 0
        Me.ETH_CommControl.Location = New System.Drawing.Point(265, 11)
        Me.ETH_CommControl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ETH_CommControl.Modbus_Mode = Platinum.CommControl.Modbus_Modes.RTU
        Me.ETH_CommControl.Name = "ETH_CommControl"
        Me.ETH_CommControl.Peldenor_Mode = Platinum.CommControl.Peldenor_Modes.COMMAND
        Me.ETH_CommControl.Protocol = Platinum.CommControl.Protocol_Modes.PELDENOR
        Me.ETH_CommControl.Record_Peak = False
        Me.ETH_CommControl.Record_Reading = False
        Me.ETH_CommControl.Record_Separator = Platinum.CommControl.Field_Separators.CR
        Me.ETH_CommControl.Record_Status = False
        Me.ETH_CommControl.Record_Terminator = Platinum.CommControl.Record_Terminators.CR
        Me.ETH_CommControl.Record_Units = False
        Me.ETH_CommControl.Record_Valley = False
        Me.ETH_CommControl.Size = New System.Drawing.Size(258, 292)
        Me.ETH_CommControl.TabIndex = 1
        Me.ETH_CommControl.Tag = "1"
        '
        'USB_CommControl
        '
        Me.USB_CommControl.AutoRefresh_Enable = False
        Me.USB_CommControl.Channel_Name = "USB Comm Options"
        Me.USB_CommControl.Continuous_Rate = 0.1!
        Me.USB_CommControl.Device_Address = 0
        Me.USB_CommControl.Location = New System.Drawing.Point(11, 11)
        Me.USB_CommControl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.USB_CommControl.Modbus_Mode = Platinum.CommControl.Modbus_Modes.RTU
        Me.USB_CommControl.Name = "USB_CommControl"
        Me.USB_CommControl.Peldenor_Mode = Platinum.CommControl.Peldenor_Modes.COMMAND
        Me.USB_CommControl.Protocol = Platinum.CommControl.Protocol_Modes.PELDENOR
        Me.USB_CommControl.Record_Peak = False
        Me.USB_CommControl.Record_Reading = False
        Me.USB_CommControl.Record_Separator = Platinum.CommControl.Field_Separators.CR
        Me.USB_CommControl.Record_Status = False
        Me.USB_CommControl.Record_Terminator = Platinum.CommControl.Record_Terminators.CR
        Me.USB_CommControl.Record_Units = False
        Me.USB_CommControl.Record_Valley = False
        Me.USB_CommControl.Size = New System.Drawing.Size(250, 299)
        Me.USB_CommControl.TabIndex = 0
        Me.USB_CommControl.Tag = "0"
        '
        'Comms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 611)
        Me.Controls.Add(Me.Serial_Parameter_Box)
        Me.Controls.Add(Me.ETH_CommControl)
        Me.Controls.Add(Me.USB_CommControl)
        Me.Controls.Add(Me.SER_CommControl)
        Me.Controls.Add(Me.CommControl3)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Comms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Comms"
        Me.Serial_Parameter_Box.ResumeLayout(False)
        Me.Serial_Parameter_Box.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents USB_CommControl As Platinum.CommControl
    Friend WithEvents ETH_CommControl As Platinum.CommControl
    Friend WithEvents CommControl3 As Platinum.CommControl
    Friend WithEvents SER_CommControl As Platinum.CommControl
    Friend WithEvents Baud_Rate_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Parity_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Data_Bits_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Stop_Bits_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Serial_RS485 As System.Windows.Forms.RadioButton
    Friend WithEvents Serial_RS232 As System.Windows.Forms.RadioButton
    Friend WithEvents Serial_Parameter_Box As System.Windows.Forms.GroupBox
    Friend WithEvents Serial_Parameters_Update_Button As System.Windows.Forms.Button
    Friend WithEvents Serial_Parameters_Refresh As System.Windows.Forms.Button

End Class

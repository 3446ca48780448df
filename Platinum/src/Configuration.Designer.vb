<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Configuration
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
        Me.Device_ID_Display = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Version_Display = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Bootloader_Version_Display = New System.Windows.Forms.TextBox()
        Me.Refresh_Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Exp_Output_Version_Display = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Base_Output_Version_Display = New System.Windows.Forms.TextBox()
        Me.Current_Config_Label = New System.Windows.Forms.Label()
        Me.Ethernet_Enabled = New System.Windows.Forms.CheckBox()
        Me.Serial_Enabled = New System.Windows.Forms.CheckBox()
        Me.Config_Set_Group = New System.Windows.Forms.GroupBox()
        Me.Secondary_Display_Group = New System.Windows.Forms.GroupBox()
        Me.Second_Display_Installed = New System.Windows.Forms.CheckBox()
        Me.Primary_Display_Group = New System.Windows.Forms.GroupBox()
        Me.Six_Primary_Display = New System.Windows.Forms.RadioButton()
        Me.Large_Primary_Display = New System.Windows.Forms.RadioButton()
        Me.Small_Primary_Display = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DC_Power = New System.Windows.Forms.RadioButton()
        Me.AC_Power = New System.Windows.Forms.RadioButton()
        Me.Case_Group = New System.Windows.Forms.GroupBox()
        Me.D8_Case = New System.Windows.Forms.RadioButton()
        Me.D16_Case = New System.Windows.Forms.RadioButton()
        Me.D32_Case = New System.Windows.Forms.RadioButton()
        Me.Brand_Group = New System.Windows.Forms.GroupBox()
        Me.Newport_Brand = New System.Windows.Forms.RadioButton()
        Me.Peldenor_Brand = New System.Windows.Forms.RadioButton()
        Me.Model_Program_Button = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Meter_Box = New System.Windows.Forms.RadioButton()
        Me.Controller_Box = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Comm_Program_Button = New System.Windows.Forms.Button()
        Me.BaseBoard_Select = New System.Windows.Forms.ComboBox()
        Me.ExpBoard_Select = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Output_Options_Group = New System.Windows.Forms.GroupBox()
        Me.btnUpgradeSmartModule = New System.Windows.Forms.Button()
        Me.btnUpgradeIsoOutput = New System.Windows.Forms.Button()
        Me.Base_Program_Button = New System.Windows.Forms.Button()
        Me.btnProgramSecondaryOutput = New System.Windows.Forms.Button()
        Me.Exp_Program_Button = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbIsolatedOutputs = New System.Windows.Forms.ComboBox()
        Me.Program_Label = New System.Windows.Forms.Label()
        Me.Lock_Device_Button = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Iso_Output_Version_Display = New System.Windows.Forms.TextBox()
        Me.btnFactoryReset = New System.Windows.Forms.Button()
        Me.Config_Set_Group.SuspendLayout()
        Me.Secondary_Display_Group.SuspendLayout()
        Me.Primary_Display_Group.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Case_Group.SuspendLayout()
        Me.Brand_Group.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Output_Options_Group.SuspendLayout()
        Me.SuspendLayout()
        '
        'Device_ID_Display
        '
        Me.Device_ID_Display.Enabled = False
        Me.Device_ID_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Device_ID_Display.Location = New System.Drawing.Point(130, 12)
        Me.Device_ID_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Device_ID_Display.Name = "Device_ID_Display"
        Me.Device_ID_Display.Size = New System.Drawing.Size(108, 26)
        Me.Device_ID_Display.TabIndex = 5
        Me.Device_ID_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Device ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 49)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Version"
        '
        'Version_Display
        '
        Me.Version_Display.Enabled = False
        Me.Version_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version_Display.Location = New System.Drawing.Point(130, 43)
        Me.Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Version_Display.Name = "Version_Display"
        Me.Version_Display.Size = New System.Drawing.Size(108, 26)
        Me.Version_Display.TabIndex = 7
        Me.Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 80)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Bootloader Version"
        '
        'Bootloader_Version_Display
        '
        Me.Bootloader_Version_Display.Enabled = False
        Me.Bootloader_Version_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bootloader_Version_Display.Location = New System.Drawing.Point(130, 74)
        Me.Bootloader_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Bootloader_Version_Display.Name = "Bootloader_Version_Display"
        Me.Bootloader_Version_Display.Size = New System.Drawing.Size(108, 26)
        Me.Bootloader_Version_Display.TabIndex = 9
        Me.Bootloader_Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Refresh_Button
        '
        Me.Refresh_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Refresh_Button.Location = New System.Drawing.Point(563, 523)
        Me.Refresh_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Refresh_Button.Name = "Refresh_Button"
        Me.Refresh_Button.Size = New System.Drawing.Size(54, 22)
        Me.Refresh_Button.TabIndex = 29
        Me.Refresh_Button.Text = "Refresh"
        Me.Refresh_Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 142)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Smart Output Version"
        '
        'Exp_Output_Version_Display
        '
        Me.Exp_Output_Version_Display.Enabled = False
        Me.Exp_Output_Version_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exp_Output_Version_Display.Location = New System.Drawing.Point(130, 136)
        Me.Exp_Output_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_Output_Version_Display.Name = "Exp_Output_Version_Display"
        Me.Exp_Output_Version_Display.Size = New System.Drawing.Size(108, 26)
        Me.Exp_Output_Version_Display.TabIndex = 33
        Me.Exp_Output_Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 111)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Base Output Version"
        '
        'Base_Output_Version_Display
        '
        Me.Base_Output_Version_Display.Enabled = False
        Me.Base_Output_Version_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Base_Output_Version_Display.Location = New System.Drawing.Point(130, 105)
        Me.Base_Output_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Output_Version_Display.Name = "Base_Output_Version_Display"
        Me.Base_Output_Version_Display.Size = New System.Drawing.Size(108, 26)
        Me.Base_Output_Version_Display.TabIndex = 31
        Me.Base_Output_Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Current_Config_Label
        '
        Me.Current_Config_Label.AutoSize = True
        Me.Current_Config_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Current_Config_Label.Location = New System.Drawing.Point(276, 20)
        Me.Current_Config_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Current_Config_Label.Name = "Current_Config_Label"
        Me.Current_Config_Label.Size = New System.Drawing.Size(57, 20)
        Me.Current_Config_Label.TabIndex = 34
        Me.Current_Config_Label.Text = "Label6"
        '
        'Ethernet_Enabled
        '
        Me.Ethernet_Enabled.AutoSize = True
        Me.Ethernet_Enabled.Location = New System.Drawing.Point(80, 30)
        Me.Ethernet_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Ethernet_Enabled.Name = "Ethernet_Enabled"
        Me.Ethernet_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Ethernet_Enabled.Size = New System.Drawing.Size(66, 17)
        Me.Ethernet_Enabled.TabIndex = 4
        Me.Ethernet_Enabled.Text = "Ethernet"
        Me.Ethernet_Enabled.UseVisualStyleBackColor = True
        '
        'Serial_Enabled
        '
        Me.Serial_Enabled.AutoSize = True
        Me.Serial_Enabled.Location = New System.Drawing.Point(13, 30)
        Me.Serial_Enabled.Margin = New System.Windows.Forms.Padding(2)
        Me.Serial_Enabled.Name = "Serial_Enabled"
        Me.Serial_Enabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Serial_Enabled.Size = New System.Drawing.Size(52, 17)
        Me.Serial_Enabled.TabIndex = 3
        Me.Serial_Enabled.Text = "Serial"
        Me.Serial_Enabled.UseVisualStyleBackColor = True
        '
        'Config_Set_Group
        '
        Me.Config_Set_Group.Controls.Add(Me.Secondary_Display_Group)
        Me.Config_Set_Group.Controls.Add(Me.Primary_Display_Group)
        Me.Config_Set_Group.Controls.Add(Me.GroupBox1)
        Me.Config_Set_Group.Controls.Add(Me.Case_Group)
        Me.Config_Set_Group.Controls.Add(Me.Brand_Group)
        Me.Config_Set_Group.Location = New System.Drawing.Point(9, 202)
        Me.Config_Set_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Config_Set_Group.Name = "Config_Set_Group"
        Me.Config_Set_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Config_Set_Group.Size = New System.Drawing.Size(229, 291)
        Me.Config_Set_Group.TabIndex = 49
        Me.Config_Set_Group.TabStop = False
        Me.Config_Set_Group.Text = "Order Options"
        '
        'Secondary_Display_Group
        '
        Me.Secondary_Display_Group.Controls.Add(Me.Second_Display_Installed)
        Me.Secondary_Display_Group.Location = New System.Drawing.Point(8, 224)
        Me.Secondary_Display_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Secondary_Display_Group.Name = "Secondary_Display_Group"
        Me.Secondary_Display_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Secondary_Display_Group.Size = New System.Drawing.Size(208, 42)
        Me.Secondary_Display_Group.TabIndex = 46
        Me.Secondary_Display_Group.TabStop = False
        Me.Secondary_Display_Group.Text = "Second Display"
        '
        'Second_Display_Installed
        '
        Me.Second_Display_Installed.AutoSize = True
        Me.Second_Display_Installed.Location = New System.Drawing.Point(4, 20)
        Me.Second_Display_Installed.Margin = New System.Windows.Forms.Padding(2)
        Me.Second_Display_Installed.Name = "Second_Display_Installed"
        Me.Second_Display_Installed.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Second_Display_Installed.Size = New System.Drawing.Size(65, 17)
        Me.Second_Display_Installed.TabIndex = 5
        Me.Second_Display_Installed.Text = "Installed"
        Me.Second_Display_Installed.UseVisualStyleBackColor = True
        '
        'Primary_Display_Group
        '
        Me.Primary_Display_Group.Controls.Add(Me.Six_Primary_Display)
        Me.Primary_Display_Group.Controls.Add(Me.Large_Primary_Display)
        Me.Primary_Display_Group.Controls.Add(Me.Small_Primary_Display)
        Me.Primary_Display_Group.Location = New System.Drawing.Point(9, 173)
        Me.Primary_Display_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Primary_Display_Group.Name = "Primary_Display_Group"
        Me.Primary_Display_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Primary_Display_Group.Size = New System.Drawing.Size(208, 42)
        Me.Primary_Display_Group.TabIndex = 45
        Me.Primary_Display_Group.TabStop = False
        Me.Primary_Display_Group.Text = "Primary Display"
        '
        'Six_Primary_Display
        '
        Me.Six_Primary_Display.AutoSize = True
        Me.Six_Primary_Display.Location = New System.Drawing.Point(110, 17)
        Me.Six_Primary_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Six_Primary_Display.Name = "Six_Primary_Display"
        Me.Six_Primary_Display.Size = New System.Drawing.Size(56, 17)
        Me.Six_Primary_Display.TabIndex = 40
        Me.Six_Primary_Display.Text = "6 Char"
        Me.Six_Primary_Display.UseVisualStyleBackColor = True
        '
        'Large_Primary_Display
        '
        Me.Large_Primary_Display.AutoSize = True
        Me.Large_Primary_Display.Location = New System.Drawing.Point(56, 17)
        Me.Large_Primary_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Large_Primary_Display.Name = "Large_Primary_Display"
        Me.Large_Primary_Display.Size = New System.Drawing.Size(52, 17)
        Me.Large_Primary_Display.TabIndex = 39
        Me.Large_Primary_Display.Text = "Large"
        Me.Large_Primary_Display.UseVisualStyleBackColor = True
        '
        'Small_Primary_Display
        '
        Me.Small_Primary_Display.AutoSize = True
        Me.Small_Primary_Display.Checked = True
        Me.Small_Primary_Display.Location = New System.Drawing.Point(4, 17)
        Me.Small_Primary_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Small_Primary_Display.Name = "Small_Primary_Display"
        Me.Small_Primary_Display.Size = New System.Drawing.Size(50, 17)
        Me.Small_Primary_Display.TabIndex = 38
        Me.Small_Primary_Display.TabStop = True
        Me.Small_Primary_Display.Text = "Small"
        Me.Small_Primary_Display.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DC_Power)
        Me.GroupBox1.Controls.Add(Me.AC_Power)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 122)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(166, 42)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Power"
        '
        'DC_Power
        '
        Me.DC_Power.AutoSize = True
        Me.DC_Power.Location = New System.Drawing.Point(76, 17)
        Me.DC_Power.Margin = New System.Windows.Forms.Padding(2)
        Me.DC_Power.Name = "DC_Power"
        Me.DC_Power.Size = New System.Drawing.Size(40, 17)
        Me.DC_Power.TabIndex = 39
        Me.DC_Power.Text = "DC"
        Me.DC_Power.UseVisualStyleBackColor = True
        '
        'AC_Power
        '
        Me.AC_Power.AutoSize = True
        Me.AC_Power.Checked = True
        Me.AC_Power.Location = New System.Drawing.Point(4, 17)
        Me.AC_Power.Margin = New System.Windows.Forms.Padding(2)
        Me.AC_Power.Name = "AC_Power"
        Me.AC_Power.Size = New System.Drawing.Size(39, 17)
        Me.AC_Power.TabIndex = 38
        Me.AC_Power.TabStop = True
        Me.AC_Power.Text = "AC"
        Me.AC_Power.UseVisualStyleBackColor = True
        '
        'Case_Group
        '
        Me.Case_Group.Controls.Add(Me.D8_Case)
        Me.Case_Group.Controls.Add(Me.D16_Case)
        Me.Case_Group.Controls.Add(Me.D32_Case)
        Me.Case_Group.Location = New System.Drawing.Point(9, 71)
        Me.Case_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Case_Group.Name = "Case_Group"
        Me.Case_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Case_Group.Size = New System.Drawing.Size(210, 42)
        Me.Case_Group.TabIndex = 41
        Me.Case_Group.TabStop = False
        Me.Case_Group.Text = "Case Size"
        '
        'D8_Case
        '
        Me.D8_Case.AutoSize = True
        Me.D8_Case.Checked = True
        Me.D8_Case.Location = New System.Drawing.Point(144, 17)
        Me.D8_Case.Margin = New System.Windows.Forms.Padding(2)
        Me.D8_Case.Name = "D8_Case"
        Me.D8_Case.Size = New System.Drawing.Size(64, 17)
        Me.D8_Case.TabIndex = 38
        Me.D8_Case.TabStop = True
        Me.D8_Case.Text = "1/8 DIN"
        Me.D8_Case.UseVisualStyleBackColor = True
        '
        'D16_Case
        '
        Me.D16_Case.AutoSize = True
        Me.D16_Case.Location = New System.Drawing.Point(76, 17)
        Me.D16_Case.Margin = New System.Windows.Forms.Padding(2)
        Me.D16_Case.Name = "D16_Case"
        Me.D16_Case.Size = New System.Drawing.Size(70, 17)
        Me.D16_Case.TabIndex = 37
        Me.D16_Case.Text = "1/16 DIN"
        Me.D16_Case.UseVisualStyleBackColor = True
        '
        'D32_Case
        '
        Me.D32_Case.AutoSize = True
        Me.D32_Case.Location = New System.Drawing.Point(4, 17)
        Me.D32_Case.Margin = New System.Windows.Forms.Padding(2)
        Me.D32_Case.Name = "D32_Case"
        Me.D32_Case.Size = New System.Drawing.Size(70, 17)
        Me.D32_Case.TabIndex = 36
        Me.D32_Case.Text = "1/32 DIN"
        Me.D32_Case.UseVisualStyleBackColor = True
        '
        'Brand_Group
        '
        Me.Brand_Group.Controls.Add(Me.Newport_Brand)
        Me.Brand_Group.Controls.Add(Me.Peldenor_Brand)
        Me.Brand_Group.Location = New System.Drawing.Point(9, 20)
        Me.Brand_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Brand_Group.Name = "Brand_Group"
        Me.Brand_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Brand_Group.Size = New System.Drawing.Size(166, 42)
        Me.Brand_Group.TabIndex = 40
        Me.Brand_Group.TabStop = False
        Me.Brand_Group.Text = "Brand"
        '
        'Newport_Brand
        '
        Me.Newport_Brand.AutoSize = True
        Me.Newport_Brand.Location = New System.Drawing.Point(76, 17)
        Me.Newport_Brand.Margin = New System.Windows.Forms.Padding(2)
        Me.Newport_Brand.Name = "Newport_Brand"
        Me.Newport_Brand.Size = New System.Drawing.Size(65, 17)
        Me.Newport_Brand.TabIndex = 39
        Me.Newport_Brand.Text = "Newport"
        Me.Newport_Brand.UseVisualStyleBackColor = True
        '
        'Peldenor_Brand
        '
        Me.Peldenor_Brand.AutoSize = True
        Me.Peldenor_Brand.Checked = True
        Me.Peldenor_Brand.Location = New System.Drawing.Point(4, 17)
        Me.Peldenor_Brand.Margin = New System.Windows.Forms.Padding(2)
        Me.Peldenor_Brand.Name = "Peldenor_Brand"
        Me.Peldenor_Brand.Size = New System.Drawing.Size(59, 17)
        Me.Peldenor_Brand.TabIndex = 38
        Me.Peldenor_Brand.TabStop = True
        Me.Peldenor_Brand.Text = "Peldenor"
        Me.Peldenor_Brand.UseVisualStyleBackColor = True
        '
        'Model_Program_Button
        '
        Me.Model_Program_Button.Location = New System.Drawing.Point(285, 14)
        Me.Model_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Model_Program_Button.Name = "Model_Program_Button"
        Me.Model_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Model_Program_Button.TabIndex = 48
        Me.Model_Program_Button.Text = "Program"
        Me.Model_Program_Button.UseVisualStyleBackColor = True
        Me.Model_Program_Button.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Model_Program_Button)
        Me.GroupBox3.Controls.Add(Me.Meter_Box)
        Me.GroupBox3.Controls.Add(Me.Controller_Box)
        Me.GroupBox3.Location = New System.Drawing.Point(249, 202)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(368, 42)
        Me.GroupBox3.TabIndex = 47
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Model"
        '
        'Meter_Box
        '
        Me.Meter_Box.AutoSize = True
        Me.Meter_Box.Location = New System.Drawing.Point(76, 17)
        Me.Meter_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Meter_Box.Name = "Meter_Box"
        Me.Meter_Box.Size = New System.Drawing.Size(52, 17)
        Me.Meter_Box.TabIndex = 39
        Me.Meter_Box.Text = "Meter"
        Me.Meter_Box.UseVisualStyleBackColor = True
        '
        'Controller_Box
        '
        Me.Controller_Box.AutoSize = True
        Me.Controller_Box.Checked = True
        Me.Controller_Box.Location = New System.Drawing.Point(4, 17)
        Me.Controller_Box.Margin = New System.Windows.Forms.Padding(2)
        Me.Controller_Box.Name = "Controller_Box"
        Me.Controller_Box.Size = New System.Drawing.Size(69, 17)
        Me.Controller_Box.TabIndex = 38
        Me.Controller_Box.TabStop = True
        Me.Controller_Box.Text = "Controller"
        Me.Controller_Box.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Comm_Program_Button)
        Me.GroupBox2.Controls.Add(Me.Serial_Enabled)
        Me.GroupBox2.Controls.Add(Me.Ethernet_Enabled)
        Me.GroupBox2.Location = New System.Drawing.Point(249, 431)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(368, 63)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Communications"
        '
        'Comm_Program_Button
        '
        Me.Comm_Program_Button.Location = New System.Drawing.Point(285, 26)
        Me.Comm_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Comm_Program_Button.Name = "Comm_Program_Button"
        Me.Comm_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Comm_Program_Button.TabIndex = 49
        Me.Comm_Program_Button.Text = "Program"
        Me.Comm_Program_Button.UseVisualStyleBackColor = True
        Me.Comm_Program_Button.Visible = False
        '
        'BaseBoard_Select
        '
        Me.BaseBoard_Select.FormattingEnabled = True
        Me.BaseBoard_Select.Location = New System.Drawing.Point(115, 17)
        Me.BaseBoard_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.BaseBoard_Select.Name = "BaseBoard_Select"
        Me.BaseBoard_Select.Size = New System.Drawing.Size(242, 21)
        Me.BaseBoard_Select.TabIndex = 1
        '
        'ExpBoard_Select
        '
        Me.ExpBoard_Select.FormattingEnabled = True
        Me.ExpBoard_Select.Location = New System.Drawing.Point(115, 69)
        Me.ExpBoard_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.ExpBoard_Select.Name = "ExpBoard_Select"
        Me.ExpBoard_Select.Size = New System.Drawing.Size(242, 21)
        Me.ExpBoard_Select.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Base Board Outputs"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(37, 72)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Smart Outputs"
        '
        'Output_Options_Group
        '
        Me.Output_Options_Group.Controls.Add(Me.btnUpgradeSmartModule)
        Me.Output_Options_Group.Controls.Add(Me.btnUpgradeIsoOutput)
        Me.Output_Options_Group.Controls.Add(Me.Base_Program_Button)
        Me.Output_Options_Group.Controls.Add(Me.btnProgramSecondaryOutput)
        Me.Output_Options_Group.Controls.Add(Me.Exp_Program_Button)
        Me.Output_Options_Group.Controls.Add(Me.Label8)
        Me.Output_Options_Group.Controls.Add(Me.Label7)
        Me.Output_Options_Group.Controls.Add(Me.Label6)
        Me.Output_Options_Group.Controls.Add(Me.cbIsolatedOutputs)
        Me.Output_Options_Group.Controls.Add(Me.ExpBoard_Select)
        Me.Output_Options_Group.Controls.Add(Me.BaseBoard_Select)
        Me.Output_Options_Group.Location = New System.Drawing.Point(249, 251)
        Me.Output_Options_Group.Margin = New System.Windows.Forms.Padding(2)
        Me.Output_Options_Group.Name = "Output_Options_Group"
        Me.Output_Options_Group.Padding = New System.Windows.Forms.Padding(2)
        Me.Output_Options_Group.Size = New System.Drawing.Size(368, 176)
        Me.Output_Options_Group.TabIndex = 50
        Me.Output_Options_Group.TabStop = False
        Me.Output_Options_Group.Text = "Output Options"
        '
        'btnUpgradeSmartModule
        '
        Me.btnUpgradeSmartModule.Location = New System.Drawing.Point(115, 92)
        Me.btnUpgradeSmartModule.Margin = New System.Windows.Forms.Padding(2)
        Me.btnUpgradeSmartModule.Name = "btnUpgradeSmartModule"
        Me.btnUpgradeSmartModule.Size = New System.Drawing.Size(114, 24)
        Me.btnUpgradeSmartModule.TabIndex = 33
        Me.btnUpgradeSmartModule.Text = "Upgrade Firmware"
        Me.btnUpgradeSmartModule.UseVisualStyleBackColor = True
        '
        'btnUpgradeIsoOutput
        '
        Me.btnUpgradeIsoOutput.Location = New System.Drawing.Point(115, 144)
        Me.btnUpgradeIsoOutput.Margin = New System.Windows.Forms.Padding(2)
        Me.btnUpgradeIsoOutput.Name = "btnUpgradeIsoOutput"
        Me.btnUpgradeIsoOutput.Size = New System.Drawing.Size(114, 24)
        Me.btnUpgradeIsoOutput.TabIndex = 33
        Me.btnUpgradeIsoOutput.Text = "Upgrade Firmware"
        Me.btnUpgradeIsoOutput.UseVisualStyleBackColor = True
        '
        'Base_Program_Button
        '
        Me.Base_Program_Button.Location = New System.Drawing.Point(284, 40)
        Me.Base_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Base_Program_Button.Name = "Base_Program_Button"
        Me.Base_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Base_Program_Button.TabIndex = 32
        Me.Base_Program_Button.Text = "Program"
        Me.Base_Program_Button.UseVisualStyleBackColor = True
        Me.Base_Program_Button.Visible = False
        '
        'btnProgramSecondaryOutput
        '
        Me.btnProgramSecondaryOutput.Location = New System.Drawing.Point(284, 144)
        Me.btnProgramSecondaryOutput.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProgramSecondaryOutput.Name = "btnProgramSecondaryOutput"
        Me.btnProgramSecondaryOutput.Size = New System.Drawing.Size(71, 24)
        Me.btnProgramSecondaryOutput.TabIndex = 31
        Me.btnProgramSecondaryOutput.Text = "Program"
        Me.btnProgramSecondaryOutput.UseVisualStyleBackColor = True
        Me.btnProgramSecondaryOutput.Visible = False
        '
        'Exp_Program_Button
        '
        Me.Exp_Program_Button.Location = New System.Drawing.Point(284, 92)
        Me.Exp_Program_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Exp_Program_Button.Name = "Exp_Program_Button"
        Me.Exp_Program_Button.Size = New System.Drawing.Size(71, 24)
        Me.Exp_Program_Button.TabIndex = 31
        Me.Exp_Program_Button.Text = "Program"
        Me.Exp_Program_Button.UseVisualStyleBackColor = True
        Me.Exp_Program_Button.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 124)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Isolated Outputs"
        '
        'cbIsolatedOutputs
        '
        Me.cbIsolatedOutputs.FormattingEnabled = True
        Me.cbIsolatedOutputs.Location = New System.Drawing.Point(115, 121)
        Me.cbIsolatedOutputs.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIsolatedOutputs.Name = "cbIsolatedOutputs"
        Me.cbIsolatedOutputs.Size = New System.Drawing.Size(240, 21)
        Me.cbIsolatedOutputs.TabIndex = 2
        '
        'Program_Label
        '
        Me.Program_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Program_Label.AutoSize = True
        Me.Program_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Program_Label.Location = New System.Drawing.Point(170, 507)
        Me.Program_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Program_Label.Name = "Program_Label"
        Me.Program_Label.Size = New System.Drawing.Size(106, 26)
        Me.Program_Label.TabIndex = 53
        Me.Program_Label.Text = "-- WAIT --"
        Me.Program_Label.Visible = False
        '
        'Lock_Device_Button
        '
        Me.Lock_Device_Button.Location = New System.Drawing.Point(545, 126)
        Me.Lock_Device_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Lock_Device_Button.Name = "Lock_Device_Button"
        Me.Lock_Device_Button.Size = New System.Drawing.Size(72, 36)
        Me.Lock_Device_Button.TabIndex = 54
        Me.Lock_Device_Button.Text = "Unlock Device"
        Me.Lock_Device_Button.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 173)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Isolated Output Version"
        '
        'Iso_Output_Version_Display
        '
        Me.Iso_Output_Version_Display.Enabled = False
        Me.Iso_Output_Version_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Iso_Output_Version_Display.Location = New System.Drawing.Point(130, 167)
        Me.Iso_Output_Version_Display.Margin = New System.Windows.Forms.Padding(2)
        Me.Iso_Output_Version_Display.Name = "Iso_Output_Version_Display"
        Me.Iso_Output_Version_Display.Size = New System.Drawing.Size(108, 26)
        Me.Iso_Output_Version_Display.TabIndex = 56
        Me.Iso_Output_Version_Display.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnFactoryReset
        '
        Me.btnFactoryReset.Location = New System.Drawing.Point(545, 167)
        Me.btnFactoryReset.Name = "btnFactoryReset"
        Me.btnFactoryReset.Size = New System.Drawing.Size(72, 38)
        Me.btnFactoryReset.TabIndex = 57
        Me.btnFactoryReset.Text = "Factory Reset"
        Me.btnFactoryReset.UseVisualStyleBackColor = True
        '
        'Configuration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 555)
        Me.Controls.Add(Me.btnFactoryReset)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Iso_Output_Version_Display)
        Me.Controls.Add(Me.Lock_Device_Button)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Program_Label)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Output_Options_Group)
        Me.Controls.Add(Me.Config_Set_Group)
        Me.Controls.Add(Me.Current_Config_Label)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Exp_Output_Version_Display)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Base_Output_Version_Display)
        Me.Controls.Add(Me.Refresh_Button)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Bootloader_Version_Display)
        Me.Controls.Add(Me.Device_ID_Display)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Version_Display)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Configuration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration"
        Me.Config_Set_Group.ResumeLayout(False)
        Me.Secondary_Display_Group.ResumeLayout(False)
        Me.Secondary_Display_Group.PerformLayout()
        Me.Primary_Display_Group.ResumeLayout(False)
        Me.Primary_Display_Group.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Case_Group.ResumeLayout(False)
        Me.Case_Group.PerformLayout()
        Me.Brand_Group.ResumeLayout(False)
        Me.Brand_Group.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Output_Options_Group.ResumeLayout(False)
        Me.Output_Options_Group.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Device_ID_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Bootloader_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Refresh_Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Exp_Output_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Base_Output_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents Current_Config_Label As System.Windows.Forms.Label
    Friend WithEvents Ethernet_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Serial_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents Config_Set_Group As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Meter_Box As System.Windows.Forms.RadioButton
    Friend WithEvents Controller_Box As System.Windows.Forms.RadioButton
    Friend WithEvents Secondary_Display_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Primary_Display_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Six_Primary_Display As System.Windows.Forms.RadioButton
    Friend WithEvents Large_Primary_Display As System.Windows.Forms.RadioButton
    Friend WithEvents Small_Primary_Display As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DC_Power As System.Windows.Forms.RadioButton
    Friend WithEvents AC_Power As System.Windows.Forms.RadioButton
    Friend WithEvents Case_Group As System.Windows.Forms.GroupBox
    Friend WithEvents D8_Case As System.Windows.Forms.RadioButton
    Friend WithEvents D16_Case As System.Windows.Forms.RadioButton
    Friend WithEvents D32_Case As System.Windows.Forms.RadioButton
    Friend WithEvents Brand_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Newport_Brand As System.Windows.Forms.RadioButton
    Friend WithEvents Peldenor_Brand As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Second_Display_Installed As System.Windows.Forms.CheckBox
    Friend WithEvents BaseBoard_Select As System.Windows.Forms.ComboBox
    Friend WithEvents ExpBoard_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Output_Options_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Exp_Program_Button As System.Windows.Forms.Button
    Friend WithEvents Program_Label As System.Windows.Forms.Label
    Friend WithEvents Model_Program_Button As System.Windows.Forms.Button
    Friend WithEvents Comm_Program_Button As System.Windows.Forms.Button
    Friend WithEvents Lock_Device_Button As System.Windows.Forms.Button
    Friend WithEvents Base_Program_Button As System.Windows.Forms.Button
    Friend WithEvents btnProgramSecondaryOutput As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbIsolatedOutputs As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Iso_Output_Version_Display As System.Windows.Forms.TextBox
    Friend WithEvents btnUpgradeIsoOutput As System.Windows.Forms.Button
    Friend WithEvents btnFactoryReset As System.Windows.Forms.Button
    Friend WithEvents btnUpgradeSmartModule As System.Windows.Forms.Button
End Class

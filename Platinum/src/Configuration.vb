' Lets an operator view and, when Form1.Set_Config_Enable is on, reprogram a connected device's
' identity, features, model configuration and output-board setup. Refresh_Configuration is the
' main path: it reads versions, the feature word, the configuration word and output hardware from
' the device, turns them into checkbox, radio and combo states, and rebuilds a part-number label.
' The control handlers then edit the cached Device_Features and _deviceConf in memory and reveal a
' Program button. Each Program handler writes one register group, waits, reads back to verify and
' refreshes the form. Further buttons lock the device, factory-reset it over USB, or open a hex
' loader for an output module.
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common
Imports Peldenor.Sensor.CommLib
Imports Peldenor.Sensor
Imports Peldenor.Sensor.SmartSensor

''' <summary>
''' Works as a form: it handles MyBase.Load and repaints with Me.Refresh before the blocking sleeps
''' in its Program handlers, so status labels show while the device is busy.
''' </summary>
Public Class Configuration


    ''' <summary>
    ''' Kept as a hex-literal string. Display_Config_Info compares it with the numeric App_Version,
    ''' which relies on Visual Basic converting the string to a number; firmware below it is treated
    ''' as having no readable configuration word.
    ''' </summary>
    Public Minimum_Version_For_Config_Set As String = "&H1000304"

    ''' <summary>
    ''' Backing field for CallingForm. btnFactoryReset_Click casts it to Form1 and uses its
    ''' Refresh_Timer, so it must be set before that button is used.
    ''' </summary>
    Private _CallingForm As Form
    Public Property CallingForm() As Form
        Get
            Return _CallingForm
        End Get
        Set(ByVal value As Form)
            _CallingForm = value
        End Set
    End Property

    Dim Display_1_Type As Integer
    Dim Display_2_Type As Integer
    Dim Power_Supply As Integer
    Dim Model_Type As Integer
    Dim Brand As Integer
    Dim Package As Integer

    ''' <summary>
    ''' Bit-field wrapper over the 32-bit configuration word. Display_Config_Info loads it from
    ''' Device_Config, the radio handlers edit its fields, and Model_Program_Button_Click writes its
    ''' Value back to DEVICE_CONFIG.
    ''' </summary>
    Private _deviceConf As New ConfigurationSet With {.Value = 0}
    ''' <summary>
    ''' Cached feature word. It is read from the device, then edited in place by the Serial,
    ''' Ethernet, Meter and Controller handlers, and written out unchanged by
    ''' Model_Program_Button_Click.
    ''' </summary>
    Dim Device_Features As UInt32 = 0
    Dim Device_Config As UInt32 = 0

    ''' <summary>
    ''' Firmware version kept by Display_System_Info so that the later Display_Config_Info call can
    ''' compare it with Minimum_Version_For_Config_Set.
    ''' </summary>
    Dim App_Version As UInt32 = 0
    Dim Boot_Version As UInt32 = 0
    Dim Base_Output_Version As UInt32 = 0
    Dim Exp_Output_Version As UInt32 = 0
    Dim Iso_Output_Version As UInt32 = 0
    Dim Device_ID As UInt32 = 0

    Dim Out1_Value As Integer = 0
    Dim Out2_Value As Integer = 0
    Dim Out3_Value As Integer = 0
    Dim Out4_Value As Integer = 0
    Dim Out5_Value As Integer = 0
    Dim Out6_Value As Integer = 0


    ''' <summary>
    ''' The Lock button is shown only in configuration mode. Each combo displays its option Key and
    ''' reports its option Value as SelectedValue.
    ''' </summary>
    Private Sub Configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Form1.Set_Config_Enable) Then
            Lock_Device_Button.Visible = True
            Lock_Device_Button.Text = "Lock Device"
        Else
            Lock_Device_Button.Visible = False
        End If

        Me.BaseBoard_Select.DisplayMember = "Key"
        Me.BaseBoard_Select.ValueMember = "Value"
        ' The combos must be bound before Refresh_Configuration runs, because
        ' Display_Output_Hardware selects entries by SelectedValue.
        Me.BaseBoard_Select.DataSource = New BindingSource(OutputsUtil.BaseOutputsOptions, Nothing)
        Me.ExpBoard_Select.DisplayMember = "Key"
        Me.ExpBoard_Select.ValueMember = "Value"
        Me.ExpBoard_Select.DataSource = New BindingSource(OutputsUtil.SmartOutputsOptions, Nothing)
        Me.cbIsolatedOutputs.DisplayMember = "Key"
        Me.cbIsolatedOutputs.ValueMember = "Value"
        Me.cbIsolatedOutputs.DataSource = New BindingSource(OutputsUtil.IsolagedOutputsOptions, Nothing)
        Refresh_Configuration()
        ' Runs after the refresh so that index 0 (no module) hides the upgrade button and any
        ' other module selection shows it.
        Me.btnUpgradeSmartModule.Visible = (ExpBoard_Select.SelectedIndex <> 0)
        Me.btnUpgradeIsoOutput.Visible = (cbIsolatedOutputs.SelectedIndex <> 0)
        Me.Exp_Program_Button.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the identity and version labels. For each output module, the I2C read status decides
    ''' whether its selector is usable.
    ''' </summary>
    Private Sub Display_System_Info()
        Dim err_code As I2C_ERRORS

        ' In offline or disconnected mode only the three identity labels change to "????". The
        ' output version labels and selector states keep whatever the last online refresh set.
        If DeviceProxy.IsConnected And Not DeviceProxy.OfflineMode Then

            '//////////////// Read Registers ////////////////////////////////

            '// Read Device ID
            Device_ID = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_ID, 0)
            Device_ID_Display.Text = Device_ID.ToString("X8")

            '// Read Software Version
            App_Version = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.APP_VERSION, 0)
            Version_Display.Text = ConvertUtil.VersionToString(App_Version)

            '// Read Bootloader Version
            Boot_Version = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.BOOTLOADER_VERSION, 0)
            Bootloader_Version_Display.Text = ConvertUtil.VersionToString(Boot_Version)

            '// Read Base Board Output Version
            Dim I2CB As New I2CModbus
            ' The I2C reader sends its traffic through the shared device proxy connection.
            I2CB.Proxy = DeviceProxy.ProxyInstance

            err_code = I2CB.Read(0, 80, 4, I2C_Datatypes.I2C_LONG, Base_Output_Version, 0)

            ' A zero status counts as success. On any other status the selector is disabled and
            ' set to index 0, which makes Display_Part_Number leave the board out.
            ' Display_Output_Hardware runs later in Refresh_Configuration and assigns
            ' SelectedValue again.
            If (err_code = 0) Then
                Base_Output_Version_Display.Text = ConvertUtil.VersionToString(Base_Output_Version)
                BaseBoard_Select.Enabled = True
            Else
                Base_Output_Version_Display.Text = "--"
                BaseBoard_Select.Enabled = False
                BaseBoard_Select.SelectedIndex = 0
            End If

            '// Read Smart Output Version
            err_code = I2CB.Read(0, 96, 4, I2C_Datatypes.I2C_LONG, Exp_Output_Version, 0)
            ' Same handling for the smart expansion module: on failure it shows "--", disables
            ' ExpBoard_Select and sets it to index 0.
            If (err_code = 0) Then
                Exp_Output_Version_Display.Text = ConvertUtil.VersionToString(Exp_Output_Version)
                ExpBoard_Select.Enabled = True
            Else
                Exp_Output_Version_Display.Text = "--"
                ExpBoard_Select.Enabled = False
                ExpBoard_Select.SelectedIndex = 0

            End If

            '// Read Isolated Output Version
            err_code = I2CB.Read(0, 98, 4, I2C_Datatypes.I2C_LONG, Iso_Output_Version, 0)
            ' Same handling for the isolated output module, which feeds the isolated suffix of the
            ' part number.
            If (err_code = 0) Then
                Iso_Output_Version_Display.Text = ConvertUtil.VersionToString(Iso_Output_Version)
                cbIsolatedOutputs.Enabled = True
            Else
                Iso_Output_Version_Display.Text = "--"
                cbIsolatedOutputs.Enabled = False
                cbIsolatedOutputs.SelectedIndex = 0

            End If
            '///////////////////////////////////////////////////////////////

        Else

            Device_ID_Display.Text = "????"
            Version_Display.Text = "????"
            Bootloader_Version_Display.Text = "????"

        End If


    End Sub
    ''' <summary>
    ''' Loads Device_Features and updates the Serial and Ethernet checkboxes from it.
    ''' </summary>
    Private Sub Display_Feature_Info()
        If DeviceProxy.IsConnected And Not DeviceProxy.OfflineMode Then
            Device_Features = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_FEATURE, 0)
        Else
            ' With every bit set offline, Display_Comm_Display checks both Serial and Ethernet.
            Device_Features = UInt32.MaxValue
        End If
        Display_Comm_Display()

    End Sub

    ''' <summary>
    ''' Decodes the configuration word into the radio buttons and checkboxes. Setting Checked raises
    ''' the matching CheckedChanged handlers when the state changes. Those handlers write back into
    ''' _deviceConf, alter Device_Features for Meter or Controller, and may show
    ''' Model_Program_Button.
    ''' </summary>
    Private Sub Display_Config_Info()
        If DeviceProxy.IsConnected And Not DeviceProxy.OfflineMode Then
            If (App_Version < Minimum_Version_For_Config_Set) Then
                ' Firmware older than the minimum gets the all-ones word, the same value used
                ' offline. The checks then follow however ConfigurationSet decodes that word.
                Device_Config = UInt32.MaxValue
            Else
                Device_Config = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_CONFIG, 0)
            End If
        Else
            Device_Config = UInt32.MaxValue
        End If

        ' Device_Config keeps the raw word that was read, and _deviceConf becomes the copy the
        ' handlers edit.
        _deviceConf.Value = Device_Config

        ' These assignments use the same pairings as the display handlers (Small with
        ' LARGE_6_DIGIT, Large with SMALL_5_DIGIT, Six with SMALL_6_DIGIT), so a read followed by
        ' a write keeps the stored value.
        Small_Primary_Display.Checked = _deviceConf.DisplayType1 = MB_DISPLAY_TYPE.LARGE_6_DIGIT
        Large_Primary_Display.Checked = _deviceConf.DisplayType1 = MB_DISPLAY_TYPE.SMALL_5_DIGIT
        Six_Primary_Display.Checked = _deviceConf.DisplayType1 = MB_DISPLAY_TYPE.SMALL_6_DIGIT

        Second_Display_Installed.Checked = _deviceConf.DisplayType2 = MB_DISPLAY_TYPE.LARGE_6_DIGIT
        AC_Power.Checked = _deviceConf.PowerSupply = MB_POWER_SUPPLY.AC
        DC_Power.Checked = _deviceConf.PowerSupply = MB_POWER_SUPPLY.DC
        Peldenor_Brand.Checked = _deviceConf.Brand = MB_BRAND.PELDENOR
        Newport_Brand.Checked = _deviceConf.Brand = MB_BRAND.NEWPORT
        ' Both D8 and D8UP show as the 1/8 case. If the box was not already checked, its handler
        ' fires and stores D8 into _deviceConf.
        D8_Case.Checked = _deviceConf.Package = MB_Package.D8 Or _deviceConf.Package = MB_Package.D8UP
        D16_Case.Checked = _deviceConf.Package = MB_Package.D16
        D32_Case.Checked = _deviceConf.Package = MB_Package.D32
        Meter_Box.Checked = _deviceConf.Model = MB_Model.Meter
        Controller_Box.Checked = _deviceConf.Model = MB_Model.Controller
    End Sub

    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click

        Refresh_Configuration()
    End Sub

    ''' <summary>
    ''' The order matters. Versions come first because Display_Config_Info needs App_Version.
    ''' Features are read before the configuration, so the Meter and Controller handlers adjust the
    ''' freshly read Device_Features. Outputs come next, and the part number is built last, once
    ''' every control is settled.
    ''' </summary>
    Sub Refresh_Configuration()
        Display_System_Info()
        Display_Feature_Info()
        Display_Config_Info()
        Display_Output_Hardware()

        Display_Part_Number()

        ' Programmatic changes above fire handlers that reveal Program buttons, so every one is
        ' hidden again. A refresh therefore always leaves no write pending.
        Exp_Program_Button.Visible = False
        Base_Program_Button.Visible = False
        Comm_Program_Button.Visible = False
        Model_Program_Button.Visible = False
        btnProgramSecondaryOutput.Visible = False
    End Sub


    ''' <summary>
    ''' Rebuilds the part-number label from the checked options only, not from the device. For
    ''' example, Peldenor, Controller, 1/16 DIN, second display, Small primary, no boards, Serial on,
    ''' AC gives "CN16DPT-C24". Newport, Meter, 1/32 DIN, DC gives "PTDP32-DC".
    ''' </summary>
    Sub Display_Part_Number()
        ' Built only from control states. Segments are appended in fixed order: prefix, case size,
        ' D, E, brand suffix, output digits, isolated code, C24, EIP, DC.
        Dim Part_Number As String

        Part_Number = ""

        '// Display Base Part Number
        If Peldenor_Brand.Checked Then
            If Controller_Box.Checked Then
                Part_Number = Part_Number & "CN"
            Else
                Part_Number = Part_Number & "DP"
            End If
        Else
            If Controller_Box.Checked Then
                Part_Number = Part_Number & "PT"
            Else
                Part_Number = Part_Number & "PTDP"
            End If
        End If

        ' D32 takes priority, then D16, and any other case state (including none checked) falls
        ' through to "8".
        If (D32_Case.Checked) Then
            Part_Number = Part_Number & "32"
        ElseIf (D16_Case.Checked) Then
            Part_Number = Part_Number & "16"
        Else
            Part_Number = Part_Number & "8"
        End If

        If (Second_Display_Installed.Checked = True) Then
            Part_Number = Part_Number & "D"
        End If

        If Six_Primary_Display.Checked Then
            Part_Number = Part_Number & "E"
        End If

        If Peldenor_Brand.Checked Then
            Part_Number = Part_Number & "PT"
        End If

        '/////////////////////////////////////////////////////////////////////
        '// Display Output Options
        '//
        If BaseBoard_Select.SelectedIndex > 0 Then 'display only if base boards are detected

            ' Appends three output fields: A1 and A2 from the base board index, then a field from
            ' the expansion board index.
            Part_Number = Part_Number & "-" & Output_Config.Convert_OutValue_To_String(Get_Output_Config_Info(0))

            Part_Number = Part_Number & Output_Config.Convert_OutValue_To_String(Get_Output_Config_Info(1)) & _
                   Output_Config.Convert_OutValue_To_String(Get_Output_Config_Info(2))
        End If
        ' An empty isolated code adds nothing. For example, index 2 appends "-770" and index 0
        ' appends nothing.
        Dim tmp As String = Get_Isolated_Output_Config_Info() 'Add isolated outputs to PN
        If Not String.IsNullOrEmpty(tmp) Then
            Part_Number = Part_Number & "-" & tmp
        End If

        '////////////////////////////////////////////////////////////////////////


        If Serial_Enabled.Checked = True Then
            Part_Number = Part_Number & "-C24"
        End If

        If Ethernet_Enabled.Checked = True Then
            Part_Number = Part_Number & "-EIP"
        End If


        ' AC power adds no suffix, so only DC is visible in the part number.
        If DC_Power.Checked = True Then
            Part_Number = Part_Number & "-DC"
        End If

        ' Example: Newport, Meter, 1/8 DIN, Six primary, Ethernet on gives "Configuration:
        ' PTDP8E-EIP".
        Current_Config_Label.Text = "Configuration: " & Part_Number

    End Sub

    ' return value bit 0: A1, bit1: A2, bit 2:A3, bit 3:A4
    Private Function Get_Output_Config_Info(ByVal OutNum As Integer) As UInt32
        ' Maps the selected board index to a one-bit mask for one output position. For example,
        ' base index 6 gives &H2 for OutNum 0 and &H2 for OutNum 1. Expansion index 2 gives &H10.
        ' Unlisted indices and OutNum values give 0.
        Dim OutArray As UInt32 = 0

        Select Case OutNum
            Case 0
                ' Base board indices come in groups (1 to 4, 5 to 7, 8 to 10, 11 to 13), and the
                ' first output is the same across each group.
                Select Case (BaseBoard_Select.SelectedIndex)
                    Case 1, 2, 3, 4
                        OutArray = &H1
                    Case 5, 6, 7
                        OutArray = &H2

                    Case 8, 9, 10
                        OutArray = &H4

                    Case 11, 12, 13
                        OutArray = &H8

                    Case Else
                        OutArray = 0
                End Select

            Case 1
                ' The second output varies within each base group. Indices 1, 5, 8 and 11 have no
                ' second output and return 0.
                Select Case (BaseBoard_Select.SelectedIndex)
                    Case 2
                        OutArray = &H1
                    Case 3, 6, 12
                        OutArray = &H2

                    Case 9
                        OutArray = &H4

                    Case 4, 7, 10, 13
                        OutArray = &H8

                    Case Else
                        OutArray = 0
                End Select

            Case 2
                ' The masks &H8 and &H10 match the low-12-bit values that Exp_Program_Button_Click
                ' expects in A3_CONFIG after programming (8 and 16).
                Select Case (ExpBoard_Select.SelectedIndex)
                    Case 1
                        OutArray = &H8
                    Case 2
                        OutArray = &H10

                    Case Else
                        OutArray = 0
                End Select

            Case Else
                OutArray = 0
        End Select
        Return OutArray

    End Function

    ''' <summary>
    ''' Returns the three-character isolated-output code for the current combo index. Index 0 and
    ''' any index outside 1 to 7 (including -1 with no selection) give an empty string, so no suffix
    ''' is appended.
    ''' </summary>
    Private Function Get_Isolated_Output_Config_Info() As String
        Dim retVal As String = ""
        Dim idx As Integer = cbIsolatedOutputs.SelectedIndex
        Select Case idx
            Case 0
                retVal = ""
            Case 1
                retVal = "006"
            Case 2  '1 e-stop + 4 sol + 1 buz
                retVal = "770"
            Case 3  '1 e-stop + 4 rel + 1 buz
                retVal = "776"
            Case 4 '1 e-stop + 2rel + 2 sol + 1 buz
                retVal = "076"
            Case 5 '1 e-stop + 2rel + 1 sol + 2 buz
                retVal = "706"
            Case 6 '2 sol + 1 buz
                retVal = "070"
            Case 7  '2 rel + 1 buz
                retVal = "700"
            Case Else
                retVal = ""
        End Select

        Return retVal

    End Function

    ''' <summary>
    ''' Reads the raw configuration of output 0 to 3 from the A1 to A4 registers. Any other number
    ''' returns 0 without touching the device.
    ''' </summary>
    Function Read_Output_Configuration(ByVal OutNum As Integer) As Integer
        Dim OutOption As Integer

        Select Case OutNum
            Case 0
                OutOption = DeviceProxy.ControllerInstance.ReadIntValue(PlatinumRegisters.A1_CONFIG, 0)

            Case 1
                OutOption = DeviceProxy.ControllerInstance.ReadIntValue(PlatinumRegisters.A2_CONFIG, 0)

            Case 2
                OutOption = DeviceProxy.ControllerInstance.ReadIntValue(PlatinumRegisters.A3_CONFIG, 0)

            Case 3
                OutOption = DeviceProxy.ControllerInstance.ReadIntValue(PlatinumRegisters.A4_CONFIG, 0)

            Case Else
                OutOption = 0

        End Select

        Return OutOption

    End Function

    Sub Display_Comm_Display()
        ' Bit 22 (&H400000) means serial and bit 21 (&H200000) means Ethernet. The Serial and
        ' Ethernet handlers set and clear the same masks.
        Serial_Enabled.Checked = (Device_Features And &H400000UI) <> 0
        Ethernet_Enabled.Checked = (Device_Features And &H200000UI) <> 0
    End Sub

    ''' <summary>
    ''' Selects the detected boards in the three combos.
    ''' </summary>
    Private Sub Display_Output_Hardware()

        ' ReadOutputs must run first so the three labels reflect the device before they are used
        ' as SelectedValue. Changing a selection fires the SelectedIndexChanged handlers, which
        ' rebuild the part number.
        OutputsUtil.ReadOutputs()
        Me.BaseBoard_Select.SelectedValue = OutputsUtil.BaseboardLabel
        Me.ExpBoard_Select.SelectedValue = OutputsUtil.SmartOutputLabel
        Me.cbIsolatedOutputs.SelectedValue = OutputsUtil.IsolatedOutputLabel

    End Sub

    ''' <summary>
    ''' The brand and case handlers store a value only when their button becomes checked. The
    ''' uncheck event of the sibling just rebuilds the part number, so _deviceConf never gets a
    ''' value from an unchecked button.
    ''' </summary>
    Private Sub Peldenor_Brand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Peldenor_Brand.CheckedChanged
        If Peldenor_Brand.Checked Then
            Me._deviceConf.Brand = MB_BRAND.PELDENOR
        End If
        Display_Part_Number()

    End Sub

    Private Sub Newport_Brand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Newport_Brand.CheckedChanged
        If Newport_Brand.Checked Then
            Me._deviceConf.Brand = MB_BRAND.NEWPORT
        End If
        Display_Part_Number()
    End Sub

    ''' <summary>
    ''' Choosing Meter disables the secondary display group and clears the controller feature bits
    ''' in the cached feature word. Nothing reaches the device until Model_Program_Button_Click.
    ''' </summary>
    Private Sub Meter_Box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meter_Box.CheckedChanged
        If Meter_Box.Checked Then
            Secondary_Display_Group.Enabled = False
            Device_Features = Device_Features And Not PlatinumSharedVariables.CONTROLLER_FEATURES
            Me._deviceConf.Model = MB_Model.Meter
        End If
        If (Form1.Set_Config_Enable) Then
            Model_Program_Button.Visible = True
        End If
        Display_Part_Number()
    End Sub

    Private Sub Controller_Box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Controller_Box.CheckedChanged

        If Controller_Box.Checked Then
            Secondary_Display_Group.Enabled = True
            ' Choosing Controller sets the controller feature bits again, so switching back and
            ' forth restores them.
            Device_Features = Device_Features Or PlatinumSharedVariables.CONTROLLER_FEATURES
            Me._deviceConf.Model = MB_Model.Controller
        End If
        If (Form1.Set_Config_Enable) Then
            Model_Program_Button.Visible = True
        End If
        Display_Part_Number()

    End Sub

    Private Sub D32_Case_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D32_Case.CheckedChanged
        If D32_Case.Checked Then
            Me._deviceConf.Package = MB_Package.D32

        End If
        Display_Part_Number()

    End Sub

    Private Sub D16_Case_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D16_Case.CheckedChanged
        If D16_Case.Checked Then
            Me._deviceConf.Package = MB_Package.D16
        End If
        Display_Part_Number()

    End Sub

    ''' <summary>
    ''' Records only the package. It does not rebuild the part number itself.
    ''' </summary>
    Private Sub D8_Case_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D8_Case.CheckedChanged

        If D8_Case.Checked Then
            Me._deviceConf.Package = MB_Package.D8
        End If

    End Sub

    Private Sub DC_Power_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DC_Power.CheckedChanged
        If DC_Power.Checked Then
            Me._deviceConf.PowerSupply = MB_POWER_SUPPLY.DC
        End If
        Display_Part_Number()

    End Sub

    Private Sub AC_Power_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_Power.CheckedChanged
        If AC_Power.Checked Then
            Me._deviceConf.PowerSupply = MB_POWER_SUPPLY.AC
        End If
        Display_Part_Number()
    End Sub

    Private Sub Small_Primary_Display_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Small_Primary_Display.CheckedChanged

        If Small_Primary_Display.Checked Then
            Me._deviceConf.DisplayType1 = MB_DISPLAY_TYPE.LARGE_6_DIGIT
        End If
        Display_Part_Number()

    End Sub

    Private Sub Large_Primary_Display_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Large_Primary_Display.CheckedChanged
        If Large_Primary_Display.Checked Then
            Me._deviceConf.DisplayType1 = MB_DISPLAY_TYPE.SMALL_5_DIGIT
        End If
        Display_Part_Number()
    End Sub

    Private Sub Six_Primary_Display_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Six_Primary_Display.CheckedChanged
        If Six_Primary_Display.Checked Then
            Me._deviceConf.DisplayType1 = MB_DISPLAY_TYPE.SMALL_6_DIGIT
        End If
        Display_Part_Number()

    End Sub

    ''' <summary>
    ''' Unlike the primary display handlers, this one also writes the unchecked state (None),
    ''' because a checkbox has no sibling that takes over.
    ''' </summary>
    Private Sub Second_Display_Installed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Second_Display_Installed.CheckedChanged
        If Second_Display_Installed.Checked Then
            Me._deviceConf.DisplayType2 = MB_DISPLAY_TYPE.LARGE_6_DIGIT
        Else
            Me._deviceConf.DisplayType2 = MB_DISPLAY_TYPE.None
        End If
        Display_Part_Number()
    End Sub

    ''' <summary>
    ''' Edits only bit 22 of the cached word, so other feature bits survive. The shared Program
    ''' handler then sends the whole word.
    ''' </summary>
    Private Sub Serial_Enabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Serial_Enabled.CheckedChanged
        If Serial_Enabled.Checked Then
            Device_Features = Device_Features Or &H400000UI
        Else
            Device_Features = Device_Features And Not &H400000UI
        End If
        If (Form1.Set_Config_Enable) Then
            Comm_Program_Button.Visible = True
        End If
        Display_Part_Number()
    End Sub

    Private Sub Ethernet_Enabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ethernet_Enabled.CheckedChanged
        If Ethernet_Enabled.Checked Then
            Device_Features = Device_Features Or &H200000UI
        Else
            Device_Features = Device_Features And Not &H200000UI
        End If
        If (Form1.Set_Config_Enable) Then
            Comm_Program_Button.Visible = True
        End If
        Display_Part_Number()
    End Sub

    ''' <summary>
    ''' Any base board change, whether made by the user or by a refresh, shows the Program button in
    ''' configuration mode. Refresh_Configuration hides it again afterwards.
    ''' </summary>
    Private Sub BaseBoard_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseBoard_Select.SelectedIndexChanged
        If (Form1.Set_Config_Enable) Then
            Base_Program_Button.Visible = True
        End If
        Display_Part_Number()
    End Sub

    Private Sub ExpBoard_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpBoard_Select.SelectedIndexChanged
        If (Form1.Set_Config_Enable) Then
            Exp_Program_Button.Visible = True
        End If
        Display_Part_Number()
    End Sub

    ''' <summary>
    ''' Writes the base board selection to HW_OUT_CONFIG. Unlike the expansion handler, it does not
    ''' read the result back.
    ''' </summary>
    Private Sub Base_Program_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Base_Program_Button.Click
        Dim Write_OK As Boolean
        ' The combo index itself is the value written, so the option order must match the device's
        ' encoding.
        Dim val As UInt32 = BaseBoard_Select.SelectedIndex

        ' A False result is shown as write protection, and the Program button stays visible for
        ' another try.
        Write_OK = DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.HW_OUT_CONFIG, val)

        If Not Write_OK Then
            Program_Label.Visible = True
            Program_Label.Text = "WRITE PROTECTED"
        Else
            Program_Label.Text = "PROGRAMMING"
            Program_Label.Visible = True
            ' Repaints first so "PROGRAMMING" shows, then blocks the UI thread for 3 s while the
            ' device applies the change, before everything is re-read.
            Me.Refresh()
            System.Threading.Thread.Sleep(3000)
            Base_Program_Button.Visible = False
            Program_Label.Visible = False

            Refresh_Configuration()

        End If

    End Sub


    ''' <summary>
    ''' Writes the chosen expansion board code, waits, then checks the low 12 bits of A3_CONFIG. For
    ''' example, index 2 writes SMART_RELAY and expects 16. Index 0 writes NOT_OK and expects 0.
    ''' </summary>
    Private Sub Exp_Program_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exp_Program_Button.Click
        Dim Write_OK As Boolean
        Dim OutValue As UInt32
        Dim expectedValue As UInt32
        Dim runProgram As Boolean = True

        Select Case (ExpBoard_Select.SelectedIndex)
            Case 0
                OutValue = PlatinumHWOutputConfig.NOT_OK
                expectedValue = 0
            Case 1
                OutValue = PlatinumHWOutputConfig.SMART_ANALOG
                expectedValue = 8
            Case 2
                OutValue = PlatinumHWOutputConfig.SMART_RELAY
                expectedValue = 16
            Case Else
                MsgBox("Invalid selection detected")
                runProgram = False
        End Select

        If runProgram Then


            ' A write-protect failure returns straight away, so the label stays and no refresh
            ' happens.
            Write_OK = DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.HW_OUT_CONFIG, OutValue)
            If Not Write_OK Then
                Program_Label.Visible = True
                Program_Label.Text = "WRITE PROTECTED"
                Return
            Else
                Program_Label.Text = "PROGRAMMING"
                Program_Label.Visible = True
                Me.Refresh()
                System.Threading.Thread.Sleep(3000)
                ' On a mismatch the label stays at "FAILED". The final refresh still hides the
                ' Program button.
                If (DeviceProxy.ControllerInstance.ReadIntValue(PlatinumRegisters.A3_CONFIG, 0) And &HFFFUL) <> expectedValue Then
                    Program_Label.Text = "FAILED"
                Else
                    Exp_Program_Button.Visible = False
                    Program_Label.Visible = False
                End If
            End If
        End If
        ' Runs after a verified write, after a failed check, and after an invalid selection.
        Refresh_Configuration()
    End Sub

    ''' <summary>
    ''' Shared by the Model and Comm buttons. It writes the cached feature word, checks it by
    ''' reading it back, then does the same for the configuration word built from _deviceConf. A
    ''' later step runs only if the earlier one matched.
    ''' </summary>
    Private Sub Model_Program_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Model_Program_Button.Click, Comm_Program_Button.Click
        Dim Write_OK As Boolean
        Dim RegRData As UInt32


        Program_Label.Visible = True

        '// Write Feature
        Write_OK = DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.DEVICE_FEATURE, Device_Features)
        ' When the feature write is refused, the configuration is never attempted and the form is
        ' not refreshed.
        If Not Write_OK Then
            Program_Label.Visible = True
            Program_Label.Text = "WRITE PROTECTED"
        Else
            Program_Label.Text = "PROGRAMMING"
            Me.Refresh()
            ' Gives the device 500 ms to store the word before it is read back.
            System.Threading.Thread.Sleep(500)

            '// Read Feature
            RegRData = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_FEATURE, 0)
            ' An exact comparison of all 32 bits. A mismatch stops the sequence before the
            ' configuration word is sent, and it leaves the form unrefreshed.
            If RegRData <> Device_Features Then
                Program_Label.Text = "FAILED"
            Else

                '// Write Configuration
                Device_Config = _deviceConf.Value
                ' Device_Config takes the edited word here, so the read-back comparison below
                ' checks against what was just sent.
                Write_OK = DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.DEVICE_CONFIG, Device_Config)
                If Not Write_OK Then
                    Program_Label.Text = "WRITE PROTECTED"
                    Refresh_Configuration()
                    Return
                End If
                Me.Refresh()
                System.Threading.Thread.Sleep(500)

                '// Read Configuration
                RegRData = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_CONFIG, 0)
                If RegRData <> Device_Config Then
                    Program_Label.Text = "FAILED"
                    Refresh_Configuration()
                Else

                    ' Success hides Model_Program_Button. Comm_Program_Button is hidden by the
                    ' refresh, which resets every Program button.
                    Model_Program_Button.Visible = False
                    Refresh_Configuration()
                    Program_Label.Visible = False


                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Toggles the lock. The return value of Lock_Device is taken as the resulting lock state, so
    ''' False after an unlock request and True after a lock request count as success. Otherwise the
    ''' button text and Form1 state stay unchanged.
    ''' </summary>
    Private Sub Lock_Device_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lock_Device_Button.Click

        If (System_Password.Lock_Status()) Then
            If (System_Password.Lock_Device(False) = False) Then
                Form1.Set_Lock_State(False)
                Form1.Enable_Extensions(True)
                Lock_Device_Button.Text = "Lock Device"
            End If

        Else
            If (System_Password.Lock_Device(True) = True) Then
                Form1.Set_Lock_State(True)
                Form1.Enable_Extensions(False)

                Lock_Device_Button.Text = "Unlock Device"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Programs the isolated outputs through three slots tied to A4, A5 and A6. Each slot has a
    ''' module code to write to HW_OUT_CONFIG and an expected low-12-bit value to read back from its
    ''' register. For example, index 3 writes 18, 20 and 22 and expects 64, 64 and 32.
    ''' </summary>
    Private Sub btnProgramSecondaryOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgramSecondaryOutput.Click
        Dim Output_Select() As OutputModules
        Dim Option_Value() As OutputTypes
        Dim Reg_Address() As PlatinumRegisters

        Dim return_code As Integer
        Dim runProgram As Boolean = True
        Dim i As Int16
        Dim cbItem As Integer
        ' ReDim with upper bound 2 gives three elements, one for each slot.
        ReDim Output_Select(2)
        ReDim Option_Value(2)
        ReDim Reg_Address(2)

        Program_Label.Visible = True
        cbItem = cbIsolatedOutputs.SelectedIndex
        If (cbItem = 1) Then
            Output_Select(0) = 19
            Option_Value(0) = 0
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 21
            Option_Value(1) = 0
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 22
            Option_Value(2) = 32
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 2 Then
            Output_Select(0) = 18
            Option_Value(0) = 64
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 20
            Option_Value(1) = 64
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 23
            Option_Value(2) = 0
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 3 Then
            Output_Select(0) = 18
            Option_Value(0) = 64
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 20
            Option_Value(1) = 64
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 22
            Option_Value(2) = 32
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 4 Then
            Output_Select(0) = 19
            Option_Value(0) = 0
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 20
            Option_Value(1) = 64
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 22
            Option_Value(2) = 32
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 5 Then
            Output_Select(0) = 18
            Option_Value(0) = 64
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 21
            Option_Value(1) = 0
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 22
            Option_Value(2) = 32
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 6 Then
            Output_Select(0) = 19
            Option_Value(0) = 0
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 20
            Option_Value(1) = 64
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 23
            Option_Value(2) = 0
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        ElseIf cbItem = 7 Then
            Output_Select(0) = 18
            Option_Value(0) = 64
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 21
            Option_Value(1) = 0
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 23
            Option_Value(2) = 0
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        Else
            ' Index 0 and any unlisted index use codes 19, 21 and 23 and expect 0 in all three
            ' registers.
            Output_Select(0) = 19
            Option_Value(0) = 0
            Reg_Address(0) = PlatinumRegisters.A4_CONFIG
            Output_Select(1) = 21
            Option_Value(1) = 0
            Reg_Address(1) = PlatinumRegisters.A5_CONFIG
            Output_Select(2) = 23
            Option_Value(2) = 0
            Reg_Address(2) = PlatinumRegisters.A6_CONFIG
        End If
        For i = 0 To 2
            ' Slots whose module equals OutputModules.None are skipped, with no write and no wait.
            If Output_Select(i) <> OutputModules.None Then
                Program_Label.Text = "PROGRAMMING"
                ' A zero return counts as refused. Exit Sub then skips the loop, the final refresh
                ' and any later slots.
                return_code = DeviceProxy.ControllerInstance.WriteIntValue(PlatinumRegisters.HW_OUT_CONFIG, Output_Select(i))
                If (return_code = 0) Then
                    Program_Label.Text = "WRITE PROTECTED"
                    Exit Sub
                End If
                Me.Refresh()
                ' Each slot waits 3 s on the UI thread, so a full run blocks the form for up to 9
                ' s.
                System.Threading.Thread.Sleep(3000)
                ' Adding 0 turns the enum into a plain integer address. Only the low 12 bits are
                ' compared, and the first mismatch stops the remaining slots.
                If (DeviceProxy.ControllerInstance.ReadIntValue(0 + Reg_Address(i), 0) And &HFFFUL) <> Option_Value(i) Then
                    Program_Label.Text = "FAILED"
                    runProgram = False
                    Exit For
                End If
            End If
        Next

        If runProgram Then
            Exp_Program_Button.Visible = False
            Program_Label.Visible = False

        End If
        ' Runs whether or not verification passed, and it hides the secondary-output Program
        ' button.
        Refresh_Configuration()

    End Sub

    ''' <summary>
    ''' Any isolated selection change shows the Program button only in configuration mode, and it
    ''' always rebuilds the part number.
    ''' </summary>
    Private Sub cbSecondaryOutputs_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbIsolatedOutputs.SelectedIndexChanged
        If (Form1.Set_Config_Enable) Then

            Me.btnProgramSecondaryOutput.Visible = True
        Else
            Me.btnProgramSecondaryOutput.Visible = False
        End If
        Me.Display_Part_Number()
    End Sub

    ''' <summary>
    ''' Needs an I2C channel on the proxy. Without one, nothing is written.
    ''' </summary>
    Private Sub Isolated_Update_Firmware_Click(sender As System.Object, e As System.EventArgs) Handles btnUpgradeIsoOutput.Click
        If (DeviceProxy.I2CInstance Is Nothing) Then

            MessageBox.Show("This feature is not supported.")
            Exit Sub
        End If

        ' The start delay is set to 0 on the controller before the loader opens for the isolated
        ' module's address. ShowDialog blocks until the loader closes.
        DeviceProxy.ControllerInstance.WriteIntValue(PlatinumRegisters.FLASH_APP_START_DELAY, 0)
        Dim frm As HexFile_Loader
        frm = New HexFile_Loader
        frm.ModuleAddress = I2CModbusAddress.IsolOutputModule
        frm.ShowDialog()

    End Sub
    ''' <summary>
    ''' Runs only on a USB connection. It pauses the parent's refresh polling, resets after
    ''' confirmation, then rebuilds the connection as Modbus RTU using the settings saved before the
    ''' reset.
    ''' </summary>
    Private Sub btnFactoryReset_Click(sender As System.Object, e As System.EventArgs) Handles btnFactoryReset.Click
        If (DeviceProxy.ProxyInstance.CommType = Peldenor.Sensor.ConnectionType.USB) Then

            Dim objform As Form1
            Dim refreshTimerEnabled As Boolean
            Dim oldSettings As DeviceSettings
            objform = Me.CallingForm
            ' Records the timer state so it can be restored afterwards, whether or not the user
            ' confirms.
            refreshTimerEnabled = objform.Refresh_Timer.Enabled
            If (objform.Refresh_Timer.Enabled) Then
                objform.Refresh_Timer.Enabled = False
            End If

            If MessageBox.Show("Warning! All configuration parameters will be lost. Do you want to proceed?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                ' The settings are cloned before the reset, so the reconnect parameters come from
                ' the pre-reset copy rather than the live Settings object.
                oldSettings = ObjectUtil.Clone(DeviceProxy.ControllerInstance.Settings)
                DeviceProxy.ControllerInstance.FactoryReset()
                Threading.Thread.Sleep(500)
                ' The connection is closed and the form switched to USB Modbus RTU before Init
                ' reopens the proxy with the saved communication parameters.
                DeviceProxy.Close()
                Threading.Thread.Sleep(100)
                objform.ForceUSBModbusRTU(oldSettings)
                Threading.Thread.Sleep(100)
                DeviceProxy.Init(oldSettings.CommParams, ProtocolType.ModbusRTU)
                MessageBox.Show("Platinum is reset to factory default.")
            End If
            ' The short pause and the timer restore also run when the user answers No.
            Threading.Thread.Sleep(100)
            If (refreshTimerEnabled) Then
                objform.Refresh_Timer.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the isolated module upgrade, but the loader targets the smart module address.
    ''' </summary>
    Private Sub btnUpgradeSmartModule_Click(sender As System.Object, e As System.EventArgs) Handles btnUpgradeSmartModule.Click
        If (DeviceProxy.I2CInstance Is Nothing) Then

            MessageBox.Show("This feature is not supported.")
            Exit Sub
        End If

        DeviceProxy.ControllerInstance.WriteIntValue(PlatinumRegisters.FLASH_APP_START_DELAY, 0)
        Dim frm As HexFile_Loader
        frm = New HexFile_Loader
        frm.ModuleAddress = I2CModbusAddress.SmartModule
        frm.ShowDialog()

    End Sub
End Class

' Lets the user view and change the output hardware configuration of a Platinum controller through
' its register and I2C interfaces. Output_Config_Load binds the three option combo boxes and then
' calls Refresh_Configuration. Refresh_Configuration reads the configuration and board identity
' values, shows them, and reselects the combo boxes through Set_Hardware_Options. Changing a
' selection only reveals its program button. Each program handler writes HW_OUT_CONFIG, blocks the
' UI thread for three seconds, and ends by calling Refresh_Configuration, so the display always
' reflects what the device reports afterwards.
Imports Peldenor.App.Common
Imports Peldenor.Sensor.Platinum
Imports Peldenor.Sensor.SmartSensor
Imports System.Threading.Thread

Public Class Output_Config
    ''' <summary>
    ''' Only reveals the program button, so nothing reaches the device until the user confirms.
    ''' </summary>
    Private Sub BaseBoard_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BaseBoard_Select.SelectedIndexChanged
        Me.Base_Program_Button.Visible = True
    End Sub

    Private Sub Base_Program_Button_Click(sender As System.Object, e As System.EventArgs) Handles Base_Program_Button.Click
        Dim NewHWSetting As UInt32

        ' The combo box index itself is sent as the hardware setting, so the order of
        ' BaseOutputsOptions must match the device's codes.
        NewHWSetting = CUInt(BaseBoard_Select.SelectedIndex)

        DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.HW_OUT_CONFIG, NewHWSetting)

        Program_Label.Visible = True
        ' Repaints now so Program_Label shows before Sleep blocks the UI thread, which cannot
        ' paint during the three-second wait.
        Me.Refresh()
        Sleep(3000)
        ' Rereads the device and hides the program buttons and Program_Label again.
        Refresh_Configuration()
    End Sub

    '*** Smart Sensor Hardware Options Selection ***
    Private Sub ExpBoard_Select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ExpBoard_Select.SelectedIndexChanged
        Exp_Program_Button.Visible = True
    End Sub

    Private Sub cbIsolatedOutputs_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbIsolatedOutputs.SelectedIndexChanged
        btnProgramSecondaryOutput.Visible = True
    End Sub

    Private Sub Exp_Program_Button_Click(sender As System.Object, e As System.EventArgs) Handles Exp_Program_Button.Click
        Dim NewHWSetting As UInt32

        ' Unlike the base board handler, the index is translated to a PlatinumHWOutputConfig
        ' value: 0 gives NOT_OK, 1 gives SMART_ANALOG and 2 gives SMART_RELAY.
        Select Case ExpBoard_Select.SelectedIndex
            Case 0
                NewHWSetting = PlatinumHWOutputConfig.NOT_OK
            Case 1
                NewHWSetting = PlatinumHWOutputConfig.SMART_ANALOG
            Case 2
                NewHWSetting = PlatinumHWOutputConfig.SMART_RELAY
            Case Else
                MsgBox("Invalid selection detected")
        End Select

        DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.HW_OUT_CONFIG, NewHWSetting)

        Program_Label.Visible = True
        Me.Refresh()
        Sleep(3000)
        Refresh_Configuration()
    End Sub

    '*** Refresh Button Clicked ***
    Private Sub Refresh_Button_Click(sender As System.Object, e As System.EventArgs) Handles Refresh_Button.Click
        Refresh_Configuration()
    End Sub

    Function Refresh_Configuration() As Boolean

        Dim BaseFWVers, ExpFWVers, IsolatedDeviceID, IsolatedFWVers As UInt32
        Dim SysConfig, Out2, Out3 As UInt32

        ' The result becomes True only after every read and display update has run.
        Refresh_Configuration = False

        ' Only SysConfig, Out2 and Out3 are kept; the other three reads here discard their
        ' results.
        SysConfig = DeviceProxy.ControllerInstance.ReadIntValue(1024, 0)
        Out2 = DeviceProxy.ControllerInstance.ReadIntValue(1056, 0)
        Out3 = DeviceProxy.ControllerInstance.ReadIntValue(1088, 0)
        DeviceProxy.ControllerInstance.ReadIntValue(1120, 0)
        DeviceProxy.ControllerInstance.ReadIntValue(1152, 0)
        DeviceProxy.ControllerInstance.ReadIntValue(1184, 0)

        '*** Get Hardware Configuration ***
        Current_Config_Label.Text = "Current Configuration: " & Convert_OutValue_To_String(CInt(SysConfig))
        ' Each value adds one character, so the label ends in three characters; for example, low
        ' bytes 4, 1 and 0 give "Current Configuration: 310".
        Current_Config_Label.Text &= Convert_OutValue_To_String(CInt(Out2)) & Convert_OutValue_To_String(CInt(Out3))

        '*** Get Base Board Information ***
        Dim smart As New I2CModbus
        smart.Proxy = DeviceProxy.ProxyInstance

        ' Every board is read twice over I2C: the offset 4 result is shown as a version string and
        ' the offset 0 result as an eight-digit hex device ID. The second argument (80, 96 or 98)
        ' selects which board's values are shown.
        smart.Read(0, 80, 4, I2C_Datatypes.I2C_LONG, BaseFWVers, 0)
        Base_Version_Display.Text = Peldenor.Sensor.ConvertUtil.VersionToString(BaseFWVers)

        ' BaseFWVers is reused here, so after this line it holds the device ID, not the version.
        smart.Read(0, 80, 0, I2C_Datatypes.I2C_LONG, BaseFWVers, 0)
        Base_DeviceID_Display.Text = BaseFWVers.ToString("X8")

        '*** Get Expansion Board Information ***
        ExpFWVers = BaseFWVers
        smart.Read(0, 96, 4, I2C_Datatypes.I2C_LONG, ExpFWVers, 0)
        Exp_Version_Display.Text = Peldenor.Sensor.ConvertUtil.VersionToString(ExpFWVers)

        smart.Read(0, 96, 0, I2C_Datatypes.I2C_LONG, ExpFWVers, 0)
        Exp_DeviceID_Display.Text = ExpFWVers.ToString("X8")

        IsolatedDeviceID = ExpFWVers
        smart.Read(0, 98, 0, I2C_Datatypes.I2C_LONG, IsolatedDeviceID, 0)
        Isolated_DeviceID_Display.Text = IsolatedDeviceID.ToString("X8")

        IsolatedFWVers = IsolatedDeviceID
        smart.Read(0, 98, 4, I2C_Datatypes.I2C_LONG, IsolatedFWVers, 0)
        Me.Isolated_Version_Display.Text = Peldenor.Sensor.ConvertUtil.VersionToString(IsolatedFWVers)


        '*** Update Hardware Options GUI with current configuration ***
        Set_Hardware_Options()

        ' These are hidden after Set_Hardware_Options because setting SelectedValue there can
        ' raise SelectedIndexChanged, which makes the buttons visible again.
        Me.Base_Program_Button.Visible = False
        Me.Exp_Program_Button.Visible = False
        Me.btnProgramSecondaryOutput.Visible = False

        Me.Program_Label.Visible = False

        Refresh_Configuration = True

    End Function

    ''' <summary>
    ''' Maps a value whose low byte has a single bit set to that bit's position plus one. For
    ''' example, &amp;H0110 masks to 16 and gives "5". A zero low byte gives "0". Multiple set bits
    ''' or bit 7 (128) give "?". Bits above the low byte are ignored.
    ''' </summary>
    Function Convert_OutValue_To_String(ByVal OutValue As Integer) As String
        Convert_OutValue_To_String = "0"

        Select Case OutValue And &HFF
            Case 0
                Convert_OutValue_To_String = "0"
            Case 1
                Convert_OutValue_To_String = "1"
            Case 2
                Convert_OutValue_To_String = "2"
            Case 4
                Convert_OutValue_To_String = "3"
            Case 8
                Convert_OutValue_To_String = "4"
            Case 64
                Convert_OutValue_To_String = "7"
            Case 16
                Convert_OutValue_To_String = "5"
            Case 32
                Convert_OutValue_To_String = "6"
            Case Else
                Convert_OutValue_To_String = "?"
        End Select
    End Function

    Private Sub Set_Hardware_Options()
        ' OutputsUtil.ReadOutputs must run first so the three label properties reflect the
        ' device's current state.
        OutputsUtil.ReadOutputs()

        ' Selection is by value, so each label must match a Value in the bound option list.
        BaseBoard_Select.SelectedValue = OutputsUtil.BaseboardLabel
        ExpBoard_Select.SelectedValue = OutputsUtil.SmartOutputLabel
        cbIsolatedOutputs.SelectedValue = OutputsUtil.IsolatedOutputLabel
    End Sub

    Private Sub Base_Update_FIrmware_Click(sender As System.Object, e As System.EventArgs) Handles Base_Update_FIrmware.Click

    End Sub

    Private Sub btnProgramSecondaryOutput_Click(sender As Object, e As EventArgs) Handles btnProgramSecondaryOutput.Click
        Dim NewHWSetting As Integer
        Dim success As Boolean = True
        ' VB upper bounds make each array hold three entries, one per output slot, written to
        ' A4_CONFIG, A5_CONFIG and A6_CONFIG in that order.
        Dim modules(2) As OutputModules
        Dim types(2) As OutputTypes
        Dim regs(2) As PlatinumRegisters

        Program_Label.Visible = True

        NewHWSetting = cbIsolatedOutputs.SelectedIndex

        ' Each index picks one code per slot. Slot 0 gets 18 (expects IDC) or 19 (expects Null),
        ' slot 1 gets 20 (IDC) or 21 (Null), and slot 2 gets 22 (IAN) or 23 (Null). For example,
        ' index 3 gives 18, 20 and 22, expecting IDC, IDC and IAN.
        Select Case NewHWSetting
            Case 1
                modules(0) = CType(19, OutputModules)
                types(0) = OutputTypes.Null
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(21, OutputModules)
                types(1) = OutputTypes.Null
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(22, OutputModules)
                types(2) = OutputTypes.IAN
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 2
                modules(0) = CType(18, OutputModules)
                types(0) = OutputTypes.IDC
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(20, OutputModules)
                types(1) = OutputTypes.IDC
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(23, OutputModules)
                types(2) = OutputTypes.Null
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 3
                modules(0) = CType(18, OutputModules)
                types(0) = OutputTypes.IDC
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(20, OutputModules)
                types(1) = OutputTypes.IDC
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(22, OutputModules)
                types(2) = OutputTypes.IAN
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 4
                modules(0) = CType(19, OutputModules)
                types(0) = OutputTypes.Null
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(20, OutputModules)
                types(1) = OutputTypes.IDC
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(22, OutputModules)
                types(2) = OutputTypes.IAN
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 5
                modules(0) = CType(18, OutputModules)
                types(0) = OutputTypes.IDC
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(21, OutputModules)
                types(1) = OutputTypes.Null
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(22, OutputModules)
                types(2) = OutputTypes.IAN
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 6
                modules(0) = CType(19, OutputModules)
                types(0) = OutputTypes.Null
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(20, OutputModules)
                types(1) = OutputTypes.IDC
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(23, OutputModules)
                types(2) = OutputTypes.Null
                regs(2) = PlatinumRegisters.A6_CONFIG

            Case 7
                modules(0) = CType(18, OutputModules)
                types(0) = OutputTypes.IDC
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(21, OutputModules)
                types(1) = OutputTypes.Null
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(23, OutputModules)
                types(2) = OutputTypes.Null
                regs(2) = PlatinumRegisters.A6_CONFIG

            ' Index 0, no selection (-1) and any index above 7 all write the three Null codes 19,
            ' 21 and 23.
            Case Else
                modules(0) = CType(19, OutputModules)
                types(0) = OutputTypes.Null
                regs(0) = PlatinumRegisters.A4_CONFIG

                modules(1) = CType(21, OutputModules)
                types(1) = OutputTypes.Null
                regs(1) = PlatinumRegisters.A5_CONFIG

                modules(2) = CType(23, OutputModules)
                types(2) = OutputTypes.Null
                regs(2) = PlatinumRegisters.A6_CONFIG
        End Select

        For i As Int16 = 0 To 2
            If modules(i) <> OutputModules.None Then
                Program_Label.Text = "PROGRAMMING"
                ' A zero return from the write is treated as write-protected. The handler returns
                ' at once, so later slots are not written and Refresh_Configuration is not called.
                If DeviceProxy.ControllerInstance.WriteLongValue(PlatinumRegisters.HW_OUT_CONFIG, CUInt(modules(i))) = 0 Then
                    Program_Label.Text = "WRITE PROTECTED"
                    Exit Sub
                End If

                Me.Refresh()
                ' The device is given three seconds after each slot's write before that slot's
                ' result is checked, so programming all three slots takes about nine seconds of
                ' blocked UI.
                Sleep(3000)

                Dim results As UInt32 = DeviceProxy.ControllerInstance.ReadIntValue(0 + regs(i), 0)
                ' Only the low 12 bits of the slot's config register are compared with the
                ' expected output type. The first mismatch stops the loop, so later slots are left
                ' unwritten.
                If (results And &HFFFUL) <> types(i) Then
                    Program_Label.Text = "FAILED"
                    success = False
                    Exit For
                End If
            End If
        Next i

        ' Program_Label is only hidden here after every slot in the loop passed its check.
        If success = True Then
            Me.Exp_Program_Button.Visible = False
            Me.Program_Label.Visible = False
        End If

        ' Runs after both success and failure, rereading and redisplaying the device state.
        Refresh_Configuration()
    End Sub

    Private Sub Output_Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DisplayMember and ValueMember are set before DataSource so each entry's Key is shown and
        ' its Value is used for SelectedValue in Set_Hardware_Options.
        BaseBoard_Select.DisplayMember = "Key"
        BaseBoard_Select.ValueMember = "Value"
        BaseBoard_Select.DataSource = New BindingSource(OutputsUtil.BaseOutputsOptions, Nothing)

        ExpBoard_Select.DisplayMember = "Key"
        ExpBoard_Select.ValueMember = "Value"
        ExpBoard_Select.DataSource = New BindingSource(OutputsUtil.SmartOutputsOptions, Nothing)

        cbIsolatedOutputs.DisplayMember = "Key"
        cbIsolatedOutputs.ValueMember = "Value"
        cbIsolatedOutputs.DataSource = New BindingSource(OutputsUtil.IsolagedOutputsOptions, Nothing)

        ' Runs after all three bindings exist so Set_Hardware_Options can select values in
        ' populated lists.
        Refresh_Configuration()
    End Sub

    Private Sub Isolated_Update_Firmware_Click(sender As Object, e As EventArgs) Handles Isolated_Update_Firmware.Click

    End Sub
End Class

' Backs a Windows Forms settings page that mirrors controller registers for display, excitation,
' safety limits and six per-output break monitors, reading them into controls and writing control
' values back. Each group has a Refresh function that reads registers through
' DeviceProxy.ControllerInstance and an Update function that writes them. Assigning a control
' during a refresh fires its change handler, which shows that group's update button, so each
' refresh ends by hiding it again. The six OutputBreak controls are reached through the
' Output_Breaks array, which the Load handler fills before the first refresh that loops over it. A
' timer optionally re-reads only the two error indicators.
Imports Peldenor.App.Common
Imports Peldenor.Sensor.Platinum

Public Class Miscellaneous

    ''' <summary>
    ''' Holds the six OutputBreak controls at indexes 0 to 5, so the break refresh and update loops
    ''' can address each output by index and use its Base_Register as the start of its register
    ''' block.
    ''' </summary>
    Private Output_Breaks(6) As OutputBreak


    Private Sub Miscellaneous_Load(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles MyBase.Load
        ' Base registers are assigned before any refresh runs, because Output_Break_Refresh adds
        ' fixed offsets to them.
        OutputBreak1.Base_Register = PlatinumRegisters.Output_1_base
        OutputBreak2.Base_Register = PlatinumRegisters.Output_2_base
        OutputBreak3.Base_Register = PlatinumRegisters.Output_3_base
        OutputBreak4.Base_Register = PlatinumRegisters.Output_4_base
        OutputBreak5.Base_Register = PlatinumRegisters.Output_5_base
        OutputBreak6.Base_Register = PlatinumRegisters.Output_6_base

        ' The array must be filled before Output_Break_Refresh, whose loop dereferences each
        ' element.
        Output_Breaks(0) = OutputBreak1
        Output_Breaks(1) = OutputBreak2
        Output_Breaks(2) = OutputBreak3
        Output_Breaks(3) = OutputBreak4
        Output_Breaks(4) = OutputBreak5
        Output_Breaks(5) = OutputBreak6

        ' Safety_Refresh runs last because it hides Safety_Update_Button, which
        ' Output_Break_Refresh leaves visible after setting Output_Latch_Error; with another order
        ' the button could stay shown after load.
        Display_Refresh()
        Excitation_Refresh()
        Output_Break_Refresh()
        Safety_Status_Refresh()
        Safety_Refresh()

    End Sub

    'Display Settings Methods
    Private Sub Display_Update_Button_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles Display_Update_Button.Click
        Display_Update()
    End Sub

    Private Sub Display_Refresh_Button_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles Display_Refresh_Button.Click
        Display_Refresh() 'Calls the refresh function when the refresh 
        ' button is pushed.
    End Sub

    ''' <summary>
    ''' Each display register holds the list index directly, so a register value of 2 selects the
    ''' third entry. Setting SelectedIndex fires the SelectedIndexChanged handlers below, which show
    ''' Display_Update_Button; hiding it at the end undoes that. The result is True on every path
    ''' that completes, and nothing here turns a failed read into False.
    ''' </summary>
    Public Function Display_Refresh() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInt32

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(584, 0) 'Request Value
        ' A register value outside the list's range makes the SelectedIndex assignment throw,
        ' leaving the remaining registers unread.
        Decimal_Point_Select.SelectedIndex = CType(Reg_Value, Integer)
        'Record Returned Value

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(585, 0)
        Units_Select.SelectedIndex = CType(Reg_Value, Integer)

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(586, 0)
        Color_Select.SelectedIndex = CType(Reg_Value, Integer)

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(587, 0)
        Brightness_Select.SelectedIndex = CType(Reg_Value, Integer)

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(588, 0)
        TimeFormat.SelectedIndex = CType(Reg_Value, Integer)

        Display_Update_Button.Visible = False
        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.
    End Function ' Display_Refresh()


    ''' <summary>
    ''' Writes each list's SelectedIndex to the same register that Display_Refresh reads, so a
    ''' refresh after an update shows the same selections. Every list needs a selection, because an
    ''' index of -1 cannot convert to UInteger and makes CType raise OverflowException before that
    ''' register is written.
    ''' </summary>
    Public Function Display_Update() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInteger

        Reg_Value = CType(Decimal_Point_Select.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(584, CType(Reg_Value, UInt16))

        Reg_Value = CType(Units_Select.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(585, CType(Reg_Value, UInt16))

        Reg_Value = CType(Color_Select.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(586, CType(Reg_Value, UInt16))

        Reg_Value = CType(Brightness_Select.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(587, CType(Reg_Value, UInt16))

        Reg_Value = CType(TimeFormat.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(588, CType(Reg_Value, UInt16))

        Display_Update_Button.Visible = False
        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.

    End Function ' Display_Update()

    ''' <summary>
    ''' Every display list shares this pattern: any change marks the group as having unsent edits by
    ''' showing the update button.
    ''' </summary>
    Private Sub Decimal_Point_Select_SelectedIndexChanged(ByVal sender As System.Object, _
                                                          ByVal e As System.EventArgs) Handles Decimal_Point_Select.SelectedIndexChanged
        Display_Update_Button.Visible = True
    End Sub

    Private Sub Units_Select_SelectedIndexChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) Handles Units_Select.SelectedIndexChanged
        Display_Update_Button.Visible = True
    End Sub

    Private Sub Color_Select_SelectedIndexChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) Handles Color_Select.SelectedIndexChanged
        Display_Update_Button.Visible = True
    End Sub

    Private Sub Brightness_Select_SelectedIndexChanged(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) Handles Brightness_Select.SelectedIndexChanged
        Display_Update_Button.Visible = True
    End Sub

    Private Sub TimeFormat_SelectedIndexChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles TimeFormat.SelectedIndexChanged
        Display_Update_Button.Visible = True
    End Sub

    'Excitation Methods
    Private Sub Excitation_Refresh_Button_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles Excitation_Refresh_Button.Click
        Excitation_Refresh()
    End Sub

    Private Sub Excitation_Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excitation_Update_Button.Click
        Excitation_Update()
    End Sub

    ''' <summary>
    ''' Declared without an As clause, so it returns an Object holding True rather than a Boolean.
    ''' </summary>
    Public Function Excitation_Refresh()
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInt32

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(1472, 0) 'Request Value
        Excitation_Select.SelectedIndex = CType(Reg_Value, Integer)
        'Record Returned Value

        Excitation_Update_Button.Visible = False
        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.
    End Function 'Excitation_Refresh()

    ''' <summary>
    ''' Mirrors Excitation_Refresh, writing the selected index to register 1472, and has the same
    ''' non-empty selection precondition as Display_Update.
    ''' </summary>
    Public Function Excitation_Update() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInteger

        Reg_Value = CType(Excitation_Select.SelectedIndex, UInteger)
        DeviceProxy.ControllerInstance.WriteIntValue(1472, CType(Reg_Value, UInt16))

        Excitation_Update_Button.Visible = False

        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.
    End Function

    Private Sub Excitation_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excitation_Select.SelectedIndexChanged
        Excitation_Update_Button.Visible = True
    End Sub

    'Function to update the safety ranges on the Platinum Plus PID
    Private Sub Safety_Update_Button_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles Safety_Update_Button.Click
        ' Both the general safety settings and the per-output break settings go out on one click.
        ' Safety_Update does not hide the button itself, so the hide happens here after both
        ' writes.
        Safety_Update()
        Output_Break_Update()
        Safety_Update_Button.Visible = False
    End Sub

    'Function to refresh the safety ranges on the Platinum Plus PID
    Private Sub Safety_Refresh_Button_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles Refresh_Button.Click
        ' The three refreshes set checkboxes and numeric values whose change handlers show
        ' Safety_Update_Button, so it is hidden only after all of them finish.
        Safety_Refresh()
        Output_Break_Refresh()
        Safety_Status_Refresh()
        Safety_Update_Button.Visible = False
    End Sub

    ''' <summary>
    ''' Power-on behaviour at register 704 maps 0 to Resume, 1 to Wait and any other value to Run.
    ''' Register 705 maps 0 to Run and any non-zero value to Wait. Register numbers step by two
    ''' after each float or long value.
    ''' </summary>
    Public Function Safety_Refresh() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInt32
        Dim Temp_Value As Single

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(704, 0) 'Request Value
        'Record Returned Value
        If Reg_Value = 0 Then
            Power_On_Resume_Display.Checked = True
        ElseIf Reg_Value = 1 Then
            Power_On_Wait.Checked = True
        Else
            Power_On_Run.Checked = True
        End If


        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(705, 0)
        If Reg_Value <> 0 Then
            Return_To_Wait.Checked = True
        Else
            Return_To_Run.Checked = True
        End If

        Temp_Value = DeviceProxy.ControllerInstance.ReadFloatValue(706, 0)
        ' Converting to Decimal and assigning to a NumericUpDown throws if the device value lies
        ' outside the control's Minimum and Maximum.
        Setpoint_Limit_Low.Value = CType(Temp_Value, Decimal)

        Temp_Value = DeviceProxy.ControllerInstance.ReadFloatValue(708, 0)
        Setpoint_Limit_High.Value = CType(Temp_Value, Decimal)

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(710, 0)
        Loop_Break_Enable.Checked = Reg_Value <> 0

        Reg_Value = DeviceProxy.ControllerInstance.ReadLongValue(712, 0)
        ' The device stores the timeout in tenths. Because "/" is floating division, a register
        ' value of 125 shows as 12.5 rather than being truncated to 12.
        Loop_Break_Timeout.Value = CType(Reg_Value / 10, Decimal)

        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(714, 0)
        Open_Circuit_Detect_Enable.Checked = Reg_Value <> 0

        ' The same register number as the power-on setting is read with a second argument of 14 to
        ' get this flag.
        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(704, 14)
        Sensor_Latch_Error.Checked = Reg_Value <> 0

        Status = True
        Safety_Update_Button.Visible = False
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.
    End Function 'Safety_Refresh()

    Public Function Safety_Update() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Temp_Value As Single
        ' Starting at 1 means Wait is written if no power-on radio button is checked.
        Dim Reg_Value As UInt32 = 1

        If Power_On_Resume_Display.Checked Then
            Reg_Value = 0
        ElseIf Power_On_Wait.Checked Then
            Reg_Value = 1
        ElseIf Power_On_Run.Checked Then
            Reg_Value = 2
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(704, CType(Reg_Value, UInt16))

        DeviceProxy.ControllerInstance.WriteIntValue(705, CType(If(Return_To_Wait.Checked, 1, 0), UInt16))

        Temp_Value = CType(Setpoint_Limit_Low.Value, Single)
        DeviceProxy.ControllerInstance.WriteFloatValue(706, Temp_Value)

        Temp_Value = CType(Setpoint_Limit_High.Value, Single)
        DeviceProxy.ControllerInstance.WriteFloatValue(708, Temp_Value)

        DeviceProxy.ControllerInstance.WriteIntValue(710, _
                                                     CType(If(Loop_Break_Enable.Checked, 1, 0), UInt16))

        ' This is the inverse of the refresh scaling. Decimal 12.5 times 10 gives 125. A value
        ' such as 12.34 becomes 123.4, and CType rounds it to 123, so only tenths survive the
        ' round trip.
        Reg_Value = CType(Loop_Break_Timeout.Value * 10, UInt32)
        DeviceProxy.ControllerInstance.WriteLongValue(712, Reg_Value)

        DeviceProxy.ControllerInstance.WriteIntValue(714, _
                                                     CType(If(Open_Circuit_Detect_Enable.Checked, 1, 0), UInt16))
        ' The refresh reads this flag through register 704 with a second argument of 14, so the
        ' two directions use different addresses.
        DeviceProxy.ControllerInstance.WriteIntValue(718, _
                                                     CType(If(Sensor_Latch_Error.Checked, 1, 0), UInt16))
        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.
    End Function


    ''' <summary>
    ''' Only Run, Resume and Return_To_Run have handlers. If the paired radio buttons share a
    ''' container, checking Wait still unchecks one of these and fires its handler.
    ''' </summary>
    Private Sub Power_On_Run_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Power_On_Run.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Return_To_Run_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Return_To_Run.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Setpoint_Limit_Low_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setpoint_Limit_Low.ValueChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Setpoint_Limit_High_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setpoint_Limit_High.ValueChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Loop_Break_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loop_Break_Enable.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Loop_Break_Timeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loop_Break_Timeout.ValueChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Open_Circuit_Detect_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open_Circuit_Detect_Enable.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Sensor_Latch_Error_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sensor_Latch_Error.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    'Function to refresh the output break settings on the Platinum Plus PID
    Private Function Output_Break_Refresh() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInt32
        Dim BaseReg As Integer
        Dim Temp_HW_Type As OutputTypes
        Dim Temp_Value As Single


        For I As Integer = 0 To 5
            BaseReg = Output_Breaks(I).Base_Register
            ' The raw integer is cast straight to OutputTypes, so a value with no matching enum
            ' member passes through unchanged rather than failing.
            Temp_HW_Type = CType(DeviceProxy.ControllerInstance.ReadIntValue(BaseReg + 0, 0), OutputTypes)
            Output_Breaks(I).Display_HW_Type = Temp_HW_Type

            Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(BaseReg + 1, 0)
            Output_Breaks(I).Output_Mode = CType(Reg_Value, OutputModes)

            Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(BaseReg + 20, 0)
            Output_Breaks(I).Break_Enabled = Reg_Value <> 0

            Temp_Value = DeviceProxy.ControllerInstance.ReadFloatValue(BaseReg + 21, 0)
            Output_Breaks(I).Break_Deviation.Value = CType(Temp_Value, Decimal)

            Temp_Value = DeviceProxy.ControllerInstance.ReadFloatValue(BaseReg + 23, 0)
            Output_Breaks(I).Break_Timeout.Value = CType(Temp_Value, Decimal)

        Next

        ' The output latch flag comes from register 704 with a second argument of 15, after the
        ' loop, because it is shared by all outputs rather than kept per output.
        Reg_Value = DeviceProxy.ControllerInstance.ReadIntValue(704, 15)
        Output_Latch_Error.Checked = Reg_Value <> 0

        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.

    End Function

    ''' <summary>
    ''' Public so that code outside this form can mark break edits as pending by showing the safety
    ''' update button.
    ''' </summary>
    Public Sub Break_Update_Visible()
        Safety_Update_Button.Visible = True
    End Sub

    Private Sub Output_Latch_Error_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Latch_Error.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Writes only the enable flag, the deviation and the timeout for each output, at the same
    ''' offsets the refresh reads. The latch flag goes to register 719, and the refresh reads it
    ''' back through register 704 with a second argument of 15.
    ''' </summary>
    Private Function Output_Break_Update() As Boolean
        Dim Status As Boolean = False
        'Declares a boolean variable for determining if Function was successful 
        Dim Reg_Value As UInt32
        Dim BaseReg As Integer
        Dim Temp_Value As Single

        For I As Integer = 0 To 5
            BaseReg = Output_Breaks(I).Base_Register
            If Output_Breaks(I).Break_Enabled Then
                Reg_Value = 1
            Else
                Reg_Value = 0
            End If
            DeviceProxy.ControllerInstance.WriteIntValue(BaseReg + 20, CType(Reg_Value, UInt16))

            ' Decimal to Single can lose precision, so a deviation read back afterwards may differ
            ' slightly in its last digits.
            Temp_Value = CType(Output_Breaks(I).Break_Deviation.Value, Single)
            DeviceProxy.ControllerInstance.WriteFloatValue(BaseReg + 21, Temp_Value)

            Temp_Value = CType(Output_Breaks(I).Break_Timeout.Value, Single)
            DeviceProxy.ControllerInstance.WriteFloatValue(BaseReg + 23, Temp_Value)

            DeviceProxy.ControllerInstance.WriteIntValue(719, _
                                                         CType(If(Output_Latch_Error.Checked, 1, 0), UInt16))
        Next

        Status = True
        Return (Status) 'Return Status (True) if previous code execution
        'was successful.

    End Function

    ''' <summary>
    ''' Polls two error flags from register 704, using second arguments 13 and 12, and paints each
    ''' indicator red when its flag is non-zero and white when it is zero. It neither touches
    ''' editable controls nor changes update-button visibility, so the timer can run it while the
    ''' user has unsent edits.
    ''' </summary>
    Private Sub Safety_Status_Refresh()
        Dim Temp_Value As UInt32

        Temp_Value = DeviceProxy.ControllerInstance.ReadIntValue(704, 13)
        If Temp_Value <> 0 Then
            Output_Error_State.BackColor = Color.Red
        Else
            Output_Error_State.BackColor = Color.White
        End If

        Temp_Value = DeviceProxy.ControllerInstance.ReadIntValue(704, 12)
        If Temp_Value <> 0 Then
            Sensor_Error_State.BackColor = Color.Red
        Else
            Sensor_Error_State.BackColor = Color.White
        End If

    End Sub

    'Auto Refresh  functionality
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only status is polled on each tick, so pending edits in the settings controls are never
        ' overwritten by the auto refresh.
        Safety_Status_Refresh()
    End Sub

    Private Sub Auto_Refresh_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Refresh_Enable.CheckedChanged
        ' The timer runs only while the checkbox is checked. Unchecking it stops polling
        ' immediately.
        Timer1.Enabled = Auto_Refresh_Enable.Checked

    End Sub

    Private Sub UpdateTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.ValueChanged
        ' UpdateTimer is in seconds and Interval is in milliseconds, so 1.5 becomes 1500. A value
        ' of 0 gives an interval below 1, which a Windows Forms Timer rejects with
        ' ArgumentOutOfRangeException.
        Timer1.Interval = CType(UpdateTimer.Value * 1000D, Int32)
    End Sub

    ''' <summary>
    ''' Although its name differs, this handler is wired to Power_On_Resume_Display and completes
    ''' the set of power-on radio handlers that mark safety edits pending.
    ''' </summary>
    Private Sub Power_On_Resume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Power_On_Resume_Display.CheckedChanged
        Safety_Update_Button.Visible = True
    End Sub

End Class

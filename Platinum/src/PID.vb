' A Windows Forms form that edits two PID loops on a Platinum controller through
' DeviceProxy.ControllerInstance. Each PIDControl has a Base register address, and every loop
' setting sits at a fixed offset from that base. On load, both controls are filled from the
' device. Update writes the controls back and then checks the six output configurations. AutoTune
' starts or stops tuning through the shared registers 583 and 579, and RefreshTimer_Tick polls
' register 580 to end the tune and reload the tuned values.
Imports Peldenor.App.Common
Imports Peldenor.Sensor.Platinum

Public Class PID

    Private Sub PID_Control_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Base must be set before the refresh below, because every register address is derived
        ' from it; the other methods also treat Base &H2A0 as the first loop and any other value
        ' as the second.
        PidControl1.Base = &H2A0
        PidControl2.Base = &H800

        Refresh_PID_Configuration(PidControl1)
        Refresh_PID_Configuration(PidControl2)
        ' Both controls show the same group caption, so the second one is retitled here.
        PidControl2.PID_1_Group.Text = "PID 2"
    End Sub

    ''' <summary>
    ''' Warns when no output uses this loop's function, or when the matching outputs do not cover
    ''' the action the loop needs. It only shows a message and changes no registers.
    ''' </summary>
    Private Sub Pid_Error_Check(ByRef PIDCtrl As PIDControl)
        Dim eOutputFunctionRegs = New Dictionary(Of Integer, PlatinumRegisters) From {
            {1, PlatinumRegisters.eConfigOutputFunction1}, {2, PlatinumRegisters.eConfigOutputFunction2},
            {3, PlatinumRegisters.eConfigOutputFunction3}, {4, PlatinumRegisters.eConfigOutputFunction4},
            {5, PlatinumRegisters.eConfigOutputFunction5}, {6, PlatinumRegisters.eConfigOutputFunction6}}
        Dim outFunctions = New Dictionary(Of Integer, Integer)
        Dim outActions = New Dictionary(Of Integer, Integer)
        Dim outFunction As OutputModes
        Dim outAction As OutputActions
        Dim str As String

        ' The loop is identified by its base, which picks both the output function to look for and
        ' the name used in the messages.
        If PIDCtrl.Base = &H2A0 Then
            outFunction = OutputModes.Pid
            str = "PID"
        Else
            outFunction = OutputModes.Pid2WithoutRate
            str = "PID 2"
        End If

        If PIDCtrl.Reverse_Action.Checked = True Then
            outAction = OutputActions.Reverse
        ElseIf PIDCtrl.Direct_Action.Checked = True Then
            outAction = OutputActions.Direct
        ElseIf PIDCtrl.Reverse_Direct_Action.Checked = True Then
            outAction = OutputActions.ReverseDirect
        End If

        ' Outputs are numbered 1 to 6. For each one, the function is read one register past its
        ' enum value and the action two registers past it; both are stored keyed by output number.
        Dim index As Integer = 1
        Dim r As PlatinumRegisters
        While index < 7
            r = eOutputFunctionRegs(index)
            outFunctions.Add(index, DeviceProxy.ControllerInstance.ReadIntValue(r + 1, 0))
            outActions.Add(index, DeviceProxy.ControllerInstance.ReadIntValue(r + 2, 0))
            index += 1
        End While

        ' Each flag starts True, meaning "not yet satisfied", and is cleared as matching outputs
        ' are seen.
        Dim output_functions_pass = True
        Dim output_actions_direct_pass = True
        Dim output_actions_reverse_pass = True

        For i = 1 To 6
            If outFunctions(i) = outFunction Then
                output_functions_pass = False
                ' For Reverse/Direct, a raw action of 0 satisfies reverse, 1 satisfies direct, and
                ' any other value satisfies both. For example, two matching outputs that both have
                ' action 0 leave the direct flag True, which triggers the second message.
                If outAction = OutputActions.ReverseDirect Then
                    If outActions(i) = 0 Then
                        output_actions_reverse_pass = False
                    ElseIf outActions(i) = 1 Then
                        output_actions_direct_pass = False
                    Else
                        output_actions_reverse_pass = False
                        output_actions_direct_pass = False
                    End If
                ElseIf outAction = OutputActions.Reverse Then
                    output_actions_direct_pass = False
                    If outActions(i) = 0 Then
                        output_actions_reverse_pass = False
                    End If
                Else
                    output_actions_reverse_pass = False
                    If outActions(i) = 1 Then
                        output_actions_direct_pass = False
                    End If
                End If
            End If
        Next

        If output_functions_pass = True Then
            MsgBox($"No {str} output is found. Please configure an output to {str}.")
        ElseIf output_actions_direct_pass = True Or output_actions_reverse_pass = True Then
            MsgBox($"No {str} output with valid action is found. Please configure an output action.")
        End If
    End Sub

    ''' <summary>
    ''' Register map: Base+0 is the adaptive flag, Base+1 the action, Base+2 the autotune timeout in
    ''' milliseconds, and the float settings sit at even offsets from 4 to 24. The function always
    ''' returns True, and read errors are not caught here.
    ''' </summary>
    Public Function Refresh_PID_Configuration(ByRef PIDCtrl As PIDControl) As Boolean
        Refresh_PID_Configuration = False

        Dim Base As Integer = PIDCtrl.Base

        Dim mode As ULong = DeviceProxy.ControllerInstance.ReadIntValue(Base + 1, 0)

        ' A mode value other than the three actions leaves the radio buttons as they were.
        Select Case mode
            Case OutputActions.Direct
                PIDCtrl.Direct_Action.Checked = True
            Case OutputActions.Reverse
                PIDCtrl.Reverse_Action.Checked = True
            Case OutputActions.ReverseDirect
                PIDCtrl.Reverse_Direct_Action.Checked = True
        End Select

        ' Any nonzero value counts as adaptive control on.
        PIDCtrl.PID_1_Adaptive_Control_Button.Checked = Not (DeviceProxy.ControllerInstance.ReadIntValue(Base + 0, 0) = 0)

        ' Limits and offset are shown with one decimal place; deadband, gains and rate are shown
        ' with three.
        PIDCtrl.Minimum_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 10, 0).ToString("f1"))
        PIDCtrl.Maximum_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 12, 0).ToString("f1"))
        PIDCtrl.Control_Offset.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 22, 0).ToString("f1"))
        PIDCtrl.Deadband.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 20, 0).ToString("f3"))
        PIDCtrl.Relative_Cool_Gain.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 24, 0).ToString("f3"))
        PIDCtrl.Proportional_Gain_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 4, 0).ToString("f3"))
        PIDCtrl.Integral_Gain_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 6, 0).ToString("f3"))
        PIDCtrl.Derivative_Gain_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 8, 0).ToString("f3"))
        PIDCtrl.MaxRate_Display.SetValue(DeviceProxy.ControllerInstance.ReadFloatValue(Base + 14, 0).ToString("f3"))
        ' The division is floating point, so a stored 1500 ms is shown as 1.5 seconds.
        PIDCtrl.Autotune_Timeout_Display.SetValue(DeviceProxy.ControllerInstance.ReadLongValue(Base + 2, 0) / 1000)

        ' The shown values now match the device, so there is nothing pending to update.
        PIDCtrl.Update_Button.Visible = False
        Return (True)
    End Function

    ''' <summary>
    ''' Writes the same register map that Refresh_PID_Configuration reads, so offsets changed in one
    ''' must be changed in the other.
    ''' </summary>
    Public Function Update_PID_Configuration(ByRef PIDCtrl As PIDControl) As Boolean
        Update_PID_Configuration = False

        Dim Base As Integer = PIDCtrl.Base

        Dim Mode As UShort
        ' If no action button is checked, Reverse/Direct is written.
        If PIDCtrl.Direct_Action.Checked = True Then
            Mode = OutputActions.Direct
        ElseIf PIDCtrl.Reverse_Action.Checked = True Then
            Mode = OutputActions.Reverse
        Else
            Mode = OutputActions.ReverseDirect
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(Base + 1, Mode)

        Dim value As UShort
        If PIDCtrl.PID_1_Adaptive_Control_Button.Checked = True Then
            value = 1
        Else
            value = 0
        End If

        DeviceProxy.ControllerInstance.WriteIntValue(Base + 0, value)

        Dim Value_f As Single = Convert.ToSingle(PIDCtrl.Minimum_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 10, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Maximum_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 12, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Control_Offset.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 22, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Deadband.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 20, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Relative_Cool_Gain.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 24, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Proportional_Gain_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 4, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Integral_Gain_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 6, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.Derivative_Gain_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 8, Value_f)
        Value_f = Convert.ToSingle(PIDCtrl.MaxRate_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(Base + 14, Value_f)

        Dim Value_ul As ULong
        ' Seconds are converted back to milliseconds, so 2.5 becomes 2500. CULng throws on a
        ' negative product, and CUInt throws above UInt32.MaxValue.
        Value_ul = CULng(PIDCtrl.Autotune_Timeout_Display.Value * 1000)
        DeviceProxy.ControllerInstance.WriteLongValue(Base + 2, CUInt(Value_ul))

        PIDCtrl.Update_Button.Visible = False
        Update_PID_Configuration = True

        ' The check runs after the writes, so it judges the newly stored action against the
        ' current output setup.
        Pid_Error_Check(PIDCtrl)
    End Function

    Public Function AutoTune_PID(ByRef PIDCtrl As PIDControl) As Boolean
        AutoTune_PID = False

        ' Auto tune index register
        ' 0 is PID1
        ' 1 is PID2
        Dim at_index As Integer
        If PIDCtrl.Base = &H2A0 Then
            at_index = 0
        Else
            at_index = 1
        End If
        ' The loop index must be written before the start or stop command in 579, so the command
        ' applies to the right loop.
        DeviceProxy.ControllerInstance.WriteIntValue(583, CUShort(at_index))

        ' The button caption doubles as the tuning state: "Auto Tune" means idle, so 1 starts
        ' tuning and 2 stops it.
        If PIDCtrl.PID_1_AutoTune_Button.Text = "Auto Tune" Then
            DeviceProxy.ControllerInstance.WriteIntValue(579, CUShort(1))
            PIDCtrl.PID_1_AutoTune_Button.Text = "Stop Tuning"
            ' The timer drives RefreshTimer_Tick, which polls the tuning state until it ends.
            PIDCtrl.RefreshTimer.Enabled = True
            PIDCtrl.lbMsg.Visible = False
        Else
            DeviceProxy.ControllerInstance.WriteIntValue(579, CUShort(2))
            PIDCtrl.PID_1_AutoTune_Button.Text = "Auto Tune"
            PIDCtrl.RefreshTimer.Enabled = False
            PIDCtrl.btnAutoTuneIndicator.Visible = False
        End If

        AutoTune_PID = True
    End Function

    ''' <summary>
    ''' Toggles the register at Base+26 and returns the new state. For example, a read of 0 returns
    ''' True and writes 1.
    ''' </summary>
    Public Function Clear_Integral(ByRef PIDCtrl As PIDControl) As Boolean
        Clear_Integral = DeviceProxy.ControllerInstance.ReadIntValue(PIDCtrl.Base + 26, 0) <> 0
        Clear_Integral = Not Clear_Integral
        DeviceProxy.ControllerInstance.WriteIntValue(PIDCtrl.Base + 26, CUShort(If(Clear_Integral, 1, 0)))
    End Function

    ''' <summary>
    ''' Register 580 is not offset by Base, so it reports tuning for whichever loop was last
    ''' selected through 583.
    ''' </summary>
    Public Sub RefreshTimer_Tick(ByRef PIDCtrl As PIDControl)
        Dim at_state As Integer = DeviceProxy.ControllerInstance.ReadIntValue(580, 0)

        Select Case at_state
            ' At state 0, tuning has finished, so polling stops and the tuned values are reloaded
            ' into the control.
            Case 0
                PIDCtrl.RefreshTimer.Enabled = False
                PIDCtrl.PID_1_AutoTune_Button.Text = "Auto Tune"
                PIDCtrl.btnAutoTuneIndicator.Visible = False
                Refresh_PID_Configuration(PIDCtrl)
            ' At state 22, polling stops without a reload and the message label is shown.
            Case 22
                PIDCtrl.RefreshTimer.Enabled = False
                PIDCtrl.PID_1_AutoTune_Button.Text = "Auto Tune"
                PIDCtrl.btnAutoTuneIndicator.Visible = False
                PIDCtrl.lbMsg.Visible = True
            ' Any other state is treated as still tuning, and the indicator blinks by toggling on
            ' each tick.
            Case Else
                PIDCtrl.btnAutoTuneIndicator.Visible = Not PIDCtrl.btnAutoTuneIndicator.Visible
        End Select
    End Sub
End Class

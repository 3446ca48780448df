' Loads and saves the settings of six output channels on a Platinum controller, each shown in its
' own OutputControl panel. On load the form queues Refresh_Configuration, which gives each panel a
' base register and an output number and then fills it through Refresh_Output_Configuration.
' Update_Output_Configuration later writes the panel back to the same offsets from that base, then
' checks the chosen action against the PID mode. Both directions rely on Base_Register, so a panel
' must be refreshed before it is updated.
Imports Peldenor.Sensor
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common


Public Class Outputs
    ''' <summary>
    ''' Sized for nine panels, but only indices 0 to 5 are filled and used by Refresh_Configuration.
    ''' </summary>
    Private OutputControls(8) As OutputControl

    Public Function Refresh_Configuration() As Boolean
        Dim Inc As Integer
        Dim FunctionSuccess As Boolean = True   'Success until proven false

        OutputControls(0) = OutputControl1
        OutputControls(1) = OutputControl2
        OutputControls(2) = OutputControl3
        OutputControls(3) = OutputControl4
        OutputControls(4) = OutputControl5
        OutputControls(5) = OutputControl6
        ' Each output gets a 32-register block starting at 1024: output 1 at 1024, output 2 at
        ' 1056, and output 6 at 1024 + 5*32 = 1184.
        For Inc = 0 To 5
            Try
                OutputControls(Inc).Base_Register = ((Inc) * 32) + 1024
                OutputControls(Inc).Output_Number = Inc + 1
                ' And, unlike AndAlso, evaluates both sides, so every output is still refreshed
                ' after an earlier one fails.
                FunctionSuccess = FunctionSuccess And Refresh_Output_Configuration(OutputControls(Inc))
            Catch ex As Exception
                ' A failure on one output is shown and recorded, and the loop moves on to the next
                ' output.
                FunctionSuccess = False
                MessageBox.Show(ex.ToString)
            End Try
        Next Inc
        Return FunctionSuccess
    End Function

    Public Function Refresh_Output_Configuration(ByRef outputCtrl As OutputControl) As Boolean
        Dim FunctionReturnValue As Boolean = False
        Dim baseReg As Integer = 0
        Dim hwType As Integer = 0
        Dim outputMode As Integer = 0
        Dim outputOnOffAction As Integer = 0
        Dim outputSetpoint As Integer = 0
        Dim outputPIDAction As Single = 0
        Dim outputCycleTime As Single = 0
        Dim outputDeadband As Single = 0
        Dim outputRange As Integer = 0
        Dim reading1 As Single = 0
        Dim output1 As Single = 0
        Dim reading2 As Single = 0
        Dim output2 As Single = 0

        Dim startTime As DateTime = DateTime.Now
        baseReg = outputCtrl.Base_Register
        ' Offsets are relative to the panel's base register. Integers step the offset by one and
        ' floats by two, and this layout must match the one Update_Output_Configuration writes.
        hwType = DeviceProxy.ControllerInstance.ReadIntValue(0 + baseReg, 0)
        outputMode = DeviceProxy.ControllerInstance.ReadIntValue(1 + baseReg, 0)
        outputOnOffAction = DeviceProxy.ControllerInstance.ReadIntValue(2 + baseReg, 0)
        outputSetpoint = DeviceProxy.ControllerInstance.ReadIntValue(3 + baseReg, 0)
        outputCycleTime = DeviceProxy.ControllerInstance.ReadFloatValue(4 + baseReg, 0)
        ' A zero or negative cycle time from the device is shown as 0.1 instead.
        If (outputCycleTime <= 0) Then  'Replace 0 with default
            outputCycleTime = 0.1
        End If
        outputDeadband = DeviceProxy.ControllerInstance.ReadFloatValue(6 + baseReg, 0)
        outputRange = DeviceProxy.ControllerInstance.ReadIntValue(8 + baseReg, 0)
        reading1 = DeviceProxy.ControllerInstance.ReadFloatValue(10 + baseReg, 0)
        output1 = DeviceProxy.ControllerInstance.ReadFloatValue(12 + baseReg, 0)
        reading2 = DeviceProxy.ControllerInstance.ReadFloatValue(14 + baseReg, 0)
        output2 = DeviceProxy.ControllerInstance.ReadFloatValue(16 + baseReg, 0)
        outputPIDAction = DeviceProxy.ControllerInstance.ReadFloatValue(18 + baseReg, 0)

        Dim elapsedTime As Integer = CInt((DateTime.Now - startTime).TotalMilliseconds)

        outputCtrl.HW_Type = hwType

        outputCtrl.Output_Mode = outputMode
        outputCtrl.Output_On_Off_Action = outputOnOffAction
        outputCtrl.Output_Setpoint = outputSetpoint
        outputCtrl.Output_Cycle_Time.SetValue(outputCycleTime)
        outputCtrl.Output_Deadband.SetValue(outputDeadband)
        outputCtrl.Range = outputRange
        outputCtrl.Reading_1.SetValue(reading1)
        outputCtrl.Output_1.SetValue(output1)
        outputCtrl.Reading_2.SetValue(reading2)
        outputCtrl.Output_2.SetValue(output2)

        ' The panel now matches the device, so nothing is pending to write. The function returns
        ' True whenever no read throws.
        outputCtrl.Update_Button.Visible = False
        FunctionReturnValue = True
        Return FunctionReturnValue
    End Function

    ''' <summary>
    ''' Writes the panel back to the registers Refresh_Output_Configuration reads (the hardware
    ''' type at base+0 is read only). Returns False if the device refuses a write.
    ''' </summary>
    Public Function Update_Output_Configuration(ByRef outputCtrl As OutputControl) As Boolean
        Dim FunctionReturnValue As Boolean = True
        Dim baseReg As Integer = outputCtrl.Base_Register

        With DeviceProxy.ControllerInstance
            ' And keeps attempting each remaining write after one fails. The result is False if
            ' any write returned False.
            FunctionReturnValue = FunctionReturnValue And .WriteIntValue(1 + baseReg, CUShort(outputCtrl.Output_Mode))
            FunctionReturnValue = FunctionReturnValue And .WriteIntValue(2 + baseReg, CUShort(outputCtrl.Output_On_Off_Action))
            FunctionReturnValue = FunctionReturnValue And .WriteIntValue(3 + baseReg, CUShort(outputCtrl.Output_Setpoint))
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(4 + baseReg, CSng(outputCtrl.Output_Cycle_Time.Value))
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(6 + baseReg, CSng(outputCtrl.Output_Deadband.Value))
            ' SelectedIndex is -1 when no range is selected, and then register base+8 keeps its
            ' current value. Otherwise the index itself is written as the range code.
            If outputCtrl.Analog_Range.SelectedIndex >= 0 Then
                FunctionReturnValue = FunctionReturnValue And .WriteIntValue(8 + baseReg, CUShort(outputCtrl.Analog_Range.SelectedIndex))
            End If
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(10 + baseReg, CSng(outputCtrl.Reading_1.Value))
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(12 + baseReg, CSng(outputCtrl.Output_1.Value))
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(14 + baseReg, CSng(outputCtrl.Reading_2.Value))
            FunctionReturnValue = FunctionReturnValue And .WriteFloatValue(16 + baseReg, CSng(outputCtrl.Output_2.Value))
        End With

        ' Runs after the writes whatever their outcome, so it can only warn; it does not stop a
        ' bad combination from being stored.
        Output_Error_Check(outputCtrl)
        ' On failure the button stays visible, so the user can retry.
        If FunctionReturnValue Then outputCtrl.Update_Button.Visible = False
        Return FunctionReturnValue
    End Function

    Private Sub Outputs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim refreshOutputs As Action = Sub()
                                           Refresh_Configuration()
                                       End Sub
        ' BeginInvoke queues the refresh to run after the Load handler returns, so the form can
        ' appear before the device reads start. The Boolean result is discarded.
        Me.BeginInvoke(refreshOutputs)
        Exit Sub
    End Sub

    Private Sub Output_Error_Check(ByRef outputCtrl As OutputControl)
        ' Output index 1 and 2 each map to a register address. The mode value is read from that
        ' address plus one.
        Dim outputModeAddrs As New Dictionary(Of Integer, PlatinumRegisters)
        With outputModeAddrs
            .Add(1, CType(672, PlatinumRegisters))
            .Add(2, CType(2048, PlatinumRegisters))
        End With
        Dim outputModes As New Dictionary(Of Integer, Integer)
        Dim outputModeChoice As New Dictionary(Of Integer, Integer)
        ' The Mode_Select value that belongs to each output index: 1 for the first and 8 for the
        ' second.
        With outputModeChoice
            .Add(1, 1)
            .Add(2, 8)
        End With
        Dim selectedMode As OutputModes
        Dim selectedAction As OutputActions
        Dim errorFound As Boolean = False

        ' If neither radio button is checked, the action is DoNoAction, which fails both the
        ' Reverse and the Direct tests below.
        selectedMode = outputCtrl.Mode_Select.SelectedValue
        If outputCtrl.Output_Action_Reverse.Checked Then
            selectedAction = OutputActions.Reverse
        ElseIf outputCtrl.Output_Action_Direct.Checked Then
            selectedAction = OutputActions.Direct
        Else
            selectedAction = OutputActions.DoNoAction
        End If

        Dim outputIndex As Integer
        Dim outputModeAddr As PlatinumRegisters
        For outputIndex = 1 To 2    'Get all Enable settings
            outputModeAddr = outputModeAddrs(outputIndex)
            outputModes.Add(outputIndex, DeviceProxy.ControllerInstance.ReadIntValue(outputModeAddr + 1, 0))
        Next outputIndex
        For outputIndex = 1 To 2
            ' And binds tighter than Or. An index is flagged when its mode value matches the
            ' selection and either its register reads 0 with an action other than Reverse, or
            ' reads 1 with an action other than Direct. Example: with selection 8, the register at
            ' 2049 reading 1 and Reverse checked, an error is flagged. Register values other than
            ' 0 or 1 are never flagged.
            If (outputModeChoice(outputIndex) = selectedMode) AndAlso ((outputModes(outputIndex) = 0) And (selectedAction <> OutputActions.Reverse) Or (outputModes(outputIndex) = 1) And (selectedAction <> OutputActions.Direct)) Then
                errorFound = True
            End If
        Next outputIndex
        If errorFound Then
            MsgBox("Invalid Output action selected for this PID mode.")
        End If
    End Sub
End Class

' Keeps two device simulator blocks and their SimulatorControl editors in step: on load each
' control is filled from controller registers, and Update_Simulator_Configuration writes a
' control's values back. Both directions find a block from the control's Tag and use the same
' register layout, so read and write offsets must change together.
Imports Peldenor.App.Common
Imports Peldenor.Sensor.Platinum

Public Class Simulator

    Public SimulatorControls(2) As SimulatorControl

    Public Function Refresh_Configuration() As Boolean

        Dim myResult As Boolean = True

        SimulatorControls(0) = Input_Simulator
        SimulatorControls(1) = Aux_Input_Simulator

        For i As Integer = 0 To 1
            ' And does not short-circuit, so the second control is still refreshed when the first
            ' returns False.
            myResult = myResult And Refresh_Simulator_Configuration(SimulatorControls(i))
        Next i

        Refresh_Configuration = True

    End Function

    Public Function Refresh_Simulator_Configuration(ByRef simCtrl As SimulatorControl)
        Refresh_Simulator_Configuration = False

        ' Each simulator owns one register block chosen by Tag, not by array position; Tag 1
        ' starts one block size past P_Simulator_Base_Address.
        Dim newOffset As Integer = (simCtrl.Tag * MB_Simulator_Registers.P_MB_Sim_Block_Size) + PlatinumRegisters.P_Simulator_Base_Address
        simCtrl.Mode_Select.SelectedIndex = DeviceProxy.ControllerInstance.ReadIntValue(0 + newOffset, 0)
        simCtrl.Simulator_Rate.Value = DeviceProxy.ControllerInstance.ReadIntValue(1 + newOffset, 0)

        ' Float settings sit two registers apart (step 2, high 4, low 6, C0 to C3 at 8 to 14)
        ' while mode and rate use 0 and 1.
        simCtrl.Simulator_Low.Value = DeviceProxy.ControllerInstance.ReadFloatValue(6 + newOffset, 0)
        simCtrl.Simulator_High.Value = DeviceProxy.ControllerInstance.ReadFloatValue(4 + newOffset, 0)
        simCtrl.Simulator_Step.Value = DeviceProxy.ControllerInstance.ReadFloatValue(2 + newOffset, 0)
        simCtrl.Simulator_C0.Value = DeviceProxy.ControllerInstance.ReadFloatValue(8 + newOffset, 0)
        simCtrl.Simulator_C1.Value = DeviceProxy.ControllerInstance.ReadFloatValue(10 + newOffset, 0)
        simCtrl.Simulator_C2.Value = DeviceProxy.ControllerInstance.ReadFloatValue(12 + newOffset, 0)
        simCtrl.Simulator_C3.Value = DeviceProxy.ControllerInstance.ReadFloatValue(14 + newOffset, 0)

        ' Values just read match the device, so nothing is pending.
        simCtrl.Update_Button.Visible = False

        Refresh_Simulator_Configuration = True
    End Function

    Public Function Update_Simulator_Configuration(ByRef simCtrl As SimulatorControl) As Boolean

        Dim myVal As UInt32
        Dim newOffset As Integer
        Dim tmp As Single

        ' Only Tags 0 and 1 map to a block; any other Tag returns False before anything is
        ' written.
        Select Case simCtrl.Tag
            Case 0
                newOffset = PlatinumRegisters.P_Simulator_Base_Address
            Case 1
                newOffset = PlatinumRegisters.P_Simulator_Base_Address + MB_Simulator_Registers.P_MB_Sim_Block_Size
            Case Else
                Update_Simulator_Configuration = False
                Exit Function
        End Select

        ' The selected list position is stored as the mode value, so Mode_Select's item order
        ' defines the mapping.
        myVal = simCtrl.Mode_Select.SelectedIndex
        DeviceProxy.ControllerInstance.WriteIntValue(0 + newOffset, myVal)

        myVal = simCtrl.Simulator_Rate.Value
        DeviceProxy.ControllerInstance.WriteIntValue(1 + newOffset, myVal)

        ' Offsets match the reads, e.g. C2 of Tag 1 lands at base plus block size plus 12.
        tmp = simCtrl.Simulator_Low.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(6 + newOffset, tmp)

        tmp = simCtrl.Simulator_High.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + newOffset, tmp)

        tmp = simCtrl.Simulator_Step.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(2 + newOffset, tmp)

        tmp = simCtrl.Simulator_C0.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(8 + newOffset, tmp)

        tmp = simCtrl.Simulator_C1.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(10 + newOffset, tmp)

        tmp = simCtrl.Simulator_C2.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(12 + newOffset, tmp)

        tmp = simCtrl.Simulator_C3.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(14 + newOffset, tmp)

        ' The button hides once the control's values have been sent.
        simCtrl.Update_Button.Visible = False

        Update_Simulator_Configuration = True

    End Function

    Private Sub Simulator_Load(sender As Object, e As EventArgs) Handles Me.Load
        Refresh_Configuration()
    End Sub
End Class

' Reads and writes the settings of two alarm controls against a block of device registers, using
' DeviceProxy.ControllerInstance. Each alarm's block starts at its control's Tag times
' MB_Alarm_Register_Space plus MB_Alarm_Config. The read path and the write path use the same
' offsets from that start. Loading the form fills both alarms from the device, and
' Update_Alarm_Configuration pushes one control's edits back. Both paths hide the control's
' Update_Button once the control and the device agree.
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common


Public Class Alarms
    ''' <summary>
    ''' Holds the alarm controls by index; Refresh_Configuration fills slots 0 and 1 from Alarm_1
    ''' and Alarm_2.
    ''' </summary>
    Public AlarmControls(2) As AlarmControl


    Public Function Refresh_Configuration() As Boolean

        Dim Alarm_Status As Boolean = True
        Dim AlarmNumber As Integer

        AlarmControls(0) = Alarm_1
        AlarmControls(1) = Alarm_2
        For AlarmNumber = 0 To 1
            ' And is used rather than AndAlso, so the second alarm is still refreshed when the
            ' first returns False; the total is True only if both succeed.
            Alarm_Status = Alarm_Status And Refresh_Alarm_Configuration(AlarmControls(AlarmNumber))
        Next
        Refresh_Configuration = Alarm_Status
    End Function


    Public Function Refresh_Alarm_Configuration(ByRef alarmCtrl As AlarmControl) As Boolean
        Refresh_Alarm_Configuration = False

        ' This is the start of this alarm's register block; with Tag 1 it sits one
        ' MB_Alarm_Register_Space past MB_Alarm_Config. Offset +0 is never read or written here.
        Dim dataOffset As Integer = (alarmCtrl.Tag * MB_Alarm_Registers.MB_Alarm_Register_Space + PlatinumRegisters.MB_Alarm_Config)


        ' Integer settings take offsets +1 through +7, one register each; flag registers read as
        ' True for any nonzero value.
        alarmCtrl.Alarm_Type = DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 1, 0)
        alarmCtrl.Alarm_Mode = DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 2, 0)

        alarmCtrl.Alarm_Color = DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 3, 0)
        alarmCtrl.Alarm_High_High_Mode = (DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 4, 0) <> 0)
        alarmCtrl.Alarm_Latch_Type = DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 5, 0)

        alarmCtrl.Alarm_Closure_Type = (DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 6, 0) <> 0)
        alarmCtrl.Alarm_Power_On = (DeviceProxy.ControllerInstance.ReadIntValue(dataOffset + 7, 0) <> 0)


        ' Float settings start at +8 and are spaced two registers apart, ending with Delay_Off at
        ' +20.
        alarmCtrl.Alarm_Absolute_Low_Display.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 8, 0))
        alarmCtrl.Alarm_Absolute_High_Display.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 10, 0))
        alarmCtrl.Alarm_Deviation_Low_Display.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 12, 0))
        alarmCtrl.Alarm_Deviation_High_Display.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 14, 0))
        alarmCtrl.Alarm_High_High_Display.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 16, 0))

        alarmCtrl.Delay_On.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 18, 0))
        alarmCtrl.Delay_Off.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(dataOffset + 20, 0))

        ' Hiding the button marks the control as matching the device.
        alarmCtrl.Update_Button.Visible = False

        Refresh_Alarm_Configuration = True

    End Function
    Public Function Update_Alarm_Configuration(ByRef alarmCtrl As AlarmControl) As Boolean
        Update_Alarm_Configuration = False


        Dim singleValue As Single
        Dim data As Integer

        Dim dataOffset As Integer = (alarmCtrl.Tag * MB_Alarm_Registers.MB_Alarm_Register_Space + PlatinumRegisters.MB_Alarm_Config)

        ' The type code is the combo box position, so Type_Select items must stay in register-code
        ' order. With nothing selected, SelectedIndex is -1 and CUShort throws OverflowException
        ' before any write.
        data = alarmCtrl.Type_Select.SelectedIndex

        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 1, CUShort(data))

        ' Mode comes from the Alarm_Mode property rather than from a control, so this writes back
        ' whatever refresh last read unless other code changed it.
        data = alarmCtrl.Alarm_Mode
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 2, CUShort(data))

        ' Color codes are green 1, red 2 and amber 3, with 0 when no color button is checked.
        If alarmCtrl.RedColor.Checked Then
            data = 2
        ElseIf alarmCtrl.GreenColor.Checked Then
            data = 1
        ElseIf alarmCtrl.AmberColor.Checked Then
            data = 3
        Else
            data = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 3, CUShort(data))

        If alarmCtrl.Hi_Hi_Enable.Checked Then
            data = 1
        Else
            data = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 4, CUShort(data))

        ' Offset +16 is written from Alarm_High_High_Offset(), while refresh fills
        ' Alarm_High_High_Display from that same register.
        singleValue = alarmCtrl.Alarm_High_High_Offset()
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 16, singleValue)

        ' Latch codes are unlatched 0, latched 1 and latch-either 3, with 2 when none of these
        ' three is checked.
        If alarmCtrl.Unlatched.Checked Then
            data = 0
        ElseIf alarmCtrl.Latch.Checked Then
            data = 1
        ElseIf alarmCtrl.Latch_Either.Checked Then
            data = 3
        Else
            data = 2
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 5, CUShort(data))


        If alarmCtrl.rbtnOutputAct.Checked Then
            data = 1
        Else
            data = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 6, CUShort(data))


        If alarmCtrl.rbtnPowerOnAct.Checked Then
            data = 1
        Else
            data = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(dataOffset + 7, CUShort(data))

        singleValue = Convert.ToSingle(alarmCtrl.Alarm_Absolute_Low_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 8, singleValue)

        singleValue = Convert.ToSingle(alarmCtrl.Alarm_Absolute_High_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 10, singleValue)

        singleValue = Convert.ToSingle(alarmCtrl.Alarm_Deviation_Low_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 12, singleValue)

        singleValue = Convert.ToSingle(alarmCtrl.Alarm_Deviation_High_Display.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 14, singleValue)

        singleValue = Convert.ToSingle(alarmCtrl.Delay_On.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 18, singleValue)

        singleValue = Convert.ToSingle(alarmCtrl.Delay_Off.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(dataOffset + 20, singleValue)

        alarmCtrl.Update_Button.Visible = False

        Update_Alarm_Configuration = True

    End Function

    Private Sub Alarms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Refresh_Configuration()
    End Sub
End Class

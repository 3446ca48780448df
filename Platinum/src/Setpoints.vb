Imports Peldenor.App.Common.DeviceProxy
Imports Peldenor.Sensor.Platinum

Public Class Setpoints
    Public Setpoint_2_Mode As Integer 'Setpoint 2 mode Absolute (0), Deviation (1)
    Public Setpoint_1 As Single 'Value of setpoint 1 in current temperature units
    Public Setpoint_2 As Single 'Value of setpoint 2 in current temperature units

    'Event handler setup
    Private Sub Update_Button_Click(sender As System.Object, e As System.EventArgs) Handles Update_Button.Click
        Update_Configuration()
    End Sub
    Private Sub Refresh_Button_Click(sender As System.Object, e As System.EventArgs) Handles Refresh_Button.Click
        Refresh_Configuration()
    End Sub

    'Configuration functions
    Public Function Refresh_Configuration() As Boolean
        ' ----------------------------------------------------------------------------------------------
        ' Purpose:  Reads the device configuration from the controller to the property page form(s)
        ' Inputs:   Controller instance
        ' Outputs:  Boolean on successful completion
        ' Dependencies: None
        ' Modification Log:
        '   09.08.2012  created
        ' ----------------------------------------------------------------------------------------------
        Dim CAL_Status As Boolean = False

        Encode_Setpoint_1_Mode(ControllerInstance.ReadIntValue(REG_SETPOINT1_MODE))
        ' A device value outside the control's range of -999.9 to 9999.9 makes this assignment
        ' throw, and the steps after it do not run.
        Setpoint_1_Value.Value = CDec(ControllerInstance.ReadFloatValue(REG_SETPOINT1))
        Encode_Setpoint_2_Mode(ControllerInstance.ReadIntValue(REG_SETPOINT2_MODE))
        Setpoint_2_Absolute.Value = CDec(ControllerInstance.ReadFloatValue(REG_SETPOINT2_THRESHOLD))
        Setpoint_2_Deviation.Value = CDec(ControllerInstance.ReadFloatValue(REG_SETPOINT2_DEVIATION))
        ' This must come after all the control assignments above, because setting those values
        ' fires the changed handlers that show the button again.
        Update_Button.Visible = False

        CAL_Status = True
        Return CAL_Status
    End Function
    Private Sub Encode_Setpoint_1_Mode(ByVal Value As Integer)
        ' ----------------------------------------------------------------------------------------------
        ' Purpose:  Encodes the setpoint 1 mode integer for readback
        ' Inputs:   Value - Integer representation of current setpoint 1 mode
        ' Outputs:  None
        ' Dependencies: 
        '    Called from: Refresh_Configuration
        '    Calls to: None
        ' Modification Log:
        '   07.15.2013  created
        ' ----------------------------------------------------------------------------------------------
        Select Case Value
            Case Is = 0
                Setpoint_1_Absolute_Button.Checked = True
            Case Is = 2
                Setpoint_1_Remote_Button.Checked = True
            Case Is = 4
                Setpoint_1_Ramp_Soak_Button.Checked = True
            ' Any other mode leaves the setpoint 1 buttons as they were before the read.
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' A mode that is neither value leaves both buttons as they were.
    ''' </summary>
    Private Sub Encode_Setpoint_2_Mode(ByVal Value As Setpoint_Modes)
        ' ----------------------------------------------------------------------------------------------
        ' Purpose:  Encodes the setpoint 2 mode enumberation for readback
        ' Inputs:   Value - Enumeration of current setpoint 2 mode
        ' Outputs:  None
        ' Dependencies: 
        '    Called from: Refresh_Configuration
        '    Calls to: None
        ' Modification Log:
        '   01.08.2013  created
        ' ----------------------------------------------------------------------------------------------
        Select Case Value
            Case Is = Setpoint_Modes.Absolute
                Setpoint_2_Absolute_Button.Checked = True
            Case Is = Setpoint_Modes.Deviation
                Setpoint_2_Deviation_Button.Checked = True
        End Select


    End Sub
    Public Function Update_Configuration() As Boolean
        ' ----------------------------------------------------------------------------------------------
        ' Purpose:  Updates the device configuration from the property page form(s) to the controller
        ' Inputs:   Controller instance
        ' Outputs:  Boolean on successful completion
        ' Dependencies: None
        ' Modification Log:
        '   09.08.2012  created
        '   01.07.2013  changed mode value to actual register value from local
        ' ----------------------------------------------------------------------------------------------
        Dim Update_Status As Boolean = False

        'Setpoint 1 Mode write
        Dim Mode As Integer
        ' Ramp & Soak cannot be picked by the user and is only checked by a readback of mode 4.
        ' Register 608 is written only when it reads 0, so any nonzero value stays as it is.
        If Setpoint_1_Ramp_Soak_Button.Checked Then
            Mode = ControllerInstance.ReadIntValue(608, 0)
            If Mode = 0 Then
                ControllerInstance.WriteIntValue(608, 1)
            End If
        ElseIf Setpoint_1_Remote_Button.Checked Then
            ' Remote clears 608 and sets 978, while Absolute below clears both.
            ControllerInstance.WriteIntValue(608, 0)
            ControllerInstance.WriteIntValue(978, 1)
        Else
            ControllerInstance.WriteIntValue(608, 0)
            ControllerInstance.WriteIntValue(978, 0)
        End If

        'Setpoint 1 value, then setpoint 2
        Dim Value As Single = Convert.ToSingle(Setpoint_1_Value.Value)
        ControllerInstance.WriteFloatValue(REG_SETPOINT1, Value)

        ' If neither button is checked, deviation mode (1) is written.
        If Setpoint_2_Absolute_Button.Checked Then
            Mode = Setpoint_Modes.Absolute
        Else
            Mode = Setpoint_Modes.Deviation
        End If
        ControllerInstance.WriteIntValue(REG_SETPOINT2_MODE, Mode)
        ' Both the threshold and the deviation are written whatever the mode is.
        Value = Convert.ToSingle(Setpoint_2_Absolute.Value)
        ControllerInstance.WriteFloatValue(REG_SETPOINT2_THRESHOLD, Value)
        Value = Convert.ToSingle(Setpoint_2_Deviation.Value)
        ControllerInstance.WriteFloatValue(REG_SETPOINT2_DEVIATION, Value)
        ' Writing to the device changes no control, so the button stays hidden until the next
        ' edit.
        Update_Button.Visible = False

        ' This always returns True, since no result from the controller calls is checked here.
        Update_Status = True
        Return Update_Status
    End Function

    'Modification Behavior
    Private Sub Setpoint_1_RS_Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_1_Ramp_Soak_Button.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoint_1_Internal_Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_1_Absolute_Button.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoint_1_Remote_Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_1_Remote_Button.CheckedChanged
        Update_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Switching between the two setpoint 2 buttons always raises CheckedChanged on this button,
    ''' because one of them unchecks, so the deviation button needs no handler of its own.
    ''' </summary>
    Private Sub Setpoint_2_Absolute_Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_2_Absolute_Button.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoint_1_Value_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_1_Value.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoint_2_Absolute_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_2_Absolute.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoint_2_Deviation_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_2_Deviation.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Setpoints_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form shows the device values as soon as it opens, so a read failure surfaces during
        ' Load.
        Refresh_Configuration()
    End Sub

End Class

Imports System.Globalization
Imports Peldenor.App.Common
Imports Peldenor.Sensor

''' <summary>
''' Lock state is found by probing whether register 4096 accepts a write; register 512 carries the
''' password, lock bits and device ID.
''' </summary>
Public Class System_Password
    ''' <summary>
    ''' Returns True when disconnected, so callers treat "no device" as locked.
    ''' </summary>
    Public Function Lock_Status() As Boolean
        Dim Lock_State As Boolean
        Dim Register_Value As UInt32
        Lock_State = True
        If DeviceProxy.IsConnected = True Then
            ' The value just read is written back unchanged, so the probe alters nothing when the
            ' write succeeds.
            Register_Value = DeviceProxy.ControllerInstance.ReadLongValue(4096, 0)
            If DeviceProxy.ControllerInstance.WriteLongValue(4096, Register_Value) = False Then
                Lock_State = True
            Else
                Lock_State = False
            End If
        End If
        Return Lock_State
    End Function
    ''' <summary>
    ''' The probe decides the branch: a refused write means locked, an accepted write means
    ''' unlocked.
    ''' </summary>
    Public Function Lock_Device(ByVal Lock_State As Boolean) As Boolean
        ' This function sets the desired Lock Status of the device
        ' returns True if succussful, false if not

        Dim Register_Value As UInt32
        Dim returnValue As Boolean = True
        If DeviceProxy.IsConnected = True Then
            Register_Value = DeviceProxy.ControllerInstance.ReadLongValue(4096, 0)
            If DeviceProxy.ControllerInstance.WriteLongValue(4096, Register_Value) = False Then
                If Not (Lock_State) Then
                    ' user wants to unlock device
                    ' get current lock state
                    ' "unlock" the lock bit
                    Register_Value = DeviceProxy.ControllerInstance.ReadLongValue(512, 0)
                    ' Bitwise complement of the stored value, e.g. &H00000005 becomes &HFFFFFFFA.
                    Register_Value = (Not Register_Value)
                    If Not (DeviceProxy.ControllerInstance.WriteLongValue(512, Register_Value)) Then
                        returnValue = False
                    End If
                End If
            Else

                If Lock_State Then
                    ' user wants to lock the device
                    DeviceProxy.ControllerInstance.WriteLongValue(512, &HFFFFFFFFUI)
                Else
                    returnValue = False
                    ' Try to enable the Device. This needs to be done if the unit was locked with and SCT.
                    ' The write would fail and prevent the unit from being unlocked.
                    DeviceProxy.ControllerInstance.IsExtensionEnabled = True
                End If
            End If
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Device_Unlocked is the flag Update_Locked_Status keeps; a locked device closes the dialog
    ''' with No instead of OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Device_Unlocked Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.No
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The status label and the button states both come from one Lock_Status probe made at load.
    ''' </summary>
    Private Sub System_Password_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'read default password
        User_Password_Box.Text = My.Settings.Default_Password
        If Lock_Status() = True Then
            Calculated_Password_Label.Text = "Device Write Protected"
            Update_Locked_Status(True)
        Else
            Calculated_Password_Label.Text = "Device Unlocked"
            Update_Locked_Status(False)
            Form1.Enable_Extensions(True)
        End If
        ' read DeviceID
        ' update DeviceID
        Dim deviceId As UInt32 = DeviceProxy.ControllerInstance.ReadLongValue(512, 0)
        ' Padded to 8 hex digits, so &HAB shows as 000000AB.
        Device_Password_Box.Text = deviceId.ToString("X").PadLeft(8, "0"c)
    End Sub

    Private Sub User_Password_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_Password_Button.Click
        Dim Device_User_Password As Int32
        Dim Entered_PasswordAsstr As String = User_Password_Box.Text.ToLower
        ' Only a lowercase prefix needs matching, because the text was lowered above.
        If Entered_PasswordAsstr.StartsWith("0x") Or Entered_PasswordAsstr.StartsWith("&h") Then
            Entered_PasswordAsstr = Entered_PasswordAsstr.Remove(0, 2)
        End If
        Dim Entered_PasswordHex As UInt32
        Dim Entered_PasswordDec As UInt32
        ' A TryParse that fails leaves its value at 0; "1f" gives hex 31 and decimal 0, while "10"
        ' gives hex 16 and decimal 10.
        UInt32.TryParse(Entered_PasswordAsstr, NumberStyles.HexNumber, New CultureInfo("en-US"), Entered_PasswordHex)
        UInt32.TryParse(Entered_PasswordAsstr, NumberStyles.Integer, New CultureInfo("en-US"), Entered_PasswordDec)
        ' The message does not leave the method, so the checks below still run with the zero
        ' values.
        If Entered_PasswordDec = 0 And Entered_PasswordHex = 0 Then
            MsgBox("Invalid password, please check your input and try again. only integer (decimal or hex) is supported")
        End If
        Device_User_Password = ConvertUtil.UInt32ToInt32(DeviceProxy.ControllerInstance.ReadLongValue(512, 0))
        ' Unless the text is that exact string, both parsed values are bit-inverted, so the
        ' register at 512 must hold the complement of the typed password.
        If Not Entered_PasswordAsstr.Equals("73213712") And Not Entered_PasswordAsstr.Equals("73213712") Then
            Entered_PasswordDec = Not Entered_PasswordDec
            Entered_PasswordHex = Not Entered_PasswordHex
        End If

        If Lock_Status() Then
            If Entered_PasswordDec = 73213712 Or Entered_PasswordDec = Device_User_Password Or Entered_PasswordHex = 73213712 Or Entered_PasswordHex = Device_User_Password Then
                ' (-x) - 1 equals Not x in two's complement; a stored 5 becomes -6, written back
                ' as &HFFFFFFFA.
                Device_User_Password = (-Device_User_Password) - 1
                If (DeviceProxy.ControllerInstance.WriteLongValue(512, ConvertUtil.Int32ToUInt32(Device_User_Password))) Then
                    Update_Locked_Status(False)
                    Form1.Enable_Extensions(True)
                    Calculated_Password_Label.Text = "Password accepted, Device UnLocked"
                Else

                    Calculated_Password_Label.Text = "Password Failed, Device Locked"

                    Update_Locked_Status(True)
                    Form1.Enable_Extensions(False)
                End If
            Else
                Calculated_Password_Label.Text = "Password Failed, Device Locked"
            End If
        Else
            'previous run was already unlocked
        End If
    End Sub
    ''' <summary>
    ''' Keeps this form's buttons, the Device_Unlocked flag and Form1's lock, config and extension
    ''' states in step for either state.
    ''' </summary>
    Private Sub Update_Locked_Status(ByVal Lock_Status As Boolean)
        If Lock_Status Then
            User_Password_Button.Enabled = True
            Protect_Button.Enabled = False
            Update_DeviceID_Button.Enabled = False
            Device_Unlocked = False
            gbDeviceID.Visible = False
            Save_Button.Visible = False
            Form1.Set_Lock_State(True)
            Form1.Set_Config_Enable = False
        Else
            User_Password_Button.Enabled = False
            Protect_Button.Enabled = True
            Update_DeviceID_Button.Enabled = True
            Device_Unlocked = True
            gbDeviceID.Visible = True
            Save_Button.Visible = True

            Form1.Set_Lock_State(False)
            Form1.Set_Config_Enable = True
        End If
        ' Runs for both branches, so the extensions always follow the lock state.
        Form1.Enable_Extensions(Not Lock_Status)

    End Sub
    Private Sub Protect_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Protect_Button.Click
        ' Writes all ones to 512 regardless of the current value, and the UI is set locked whether
        ' or not the write succeeds.
        DeviceProxy.ControllerInstance.WriteLongValue(512, &HFFFFFFFFUI)
        Calculated_Password_Label.Text = "Device Write Protected"
        Update_Locked_Status(True)
    End Sub

    Private Sub Update_DeviceID_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_DeviceID_Button.Click
        Dim Response As MsgBoxResult

        ' Lock_Status probes the device again rather than trusting Device_Unlocked.
        If Lock_Status() Then

            MsgBox("Device must be unlocked to change DeviceID")

        Else
            Response = MsgBox("WARNING - Device ID values are used for Product Tracking" & vbNewLine & "Do you wish to continue?", MsgBoxStyle.YesNo)
            If Response = MsgBoxResult.Yes Then
                Dim textValue As String = Device_Password_Box.Text
                Dim value As UInt32

                Try
                    ' The "&h" prefix makes the conversion parse the text as hex; any non-hex
                    ' character throws.
                    value = CType("&h" & textValue, UInt32)
                Catch ex As Exception
                    MsgBox("The input value is not in Hex format. Please see example and try again.")
                    Return
                End Try
                ' The ID goes to register 512, the same register the password checks read.
                If Not (DeviceProxy.ControllerInstance.WriteLongValue(512, value)) Then
                    Calculated_Password_Label.Text = "Device Write Protected, Device ID Rejected"
                Else
                    Calculated_Password_Label.Text = "Device ID Accepted, Device Write Protected"
                    ' lock device 
                    Update_Locked_Status(True)
                    ' Read back after the write, so Form1 shows what the device holds, formatted
                    ' as 8 hex digits.
                    Dim intValue As Int32 = ConvertUtil.UInt32ToInt32(DeviceProxy.ControllerInstance.ReadLongValue(512, 0))
                    Form1.Device_ID_Display.Text = intValue.ToString("X8")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the password text shows the button again.
    ''' </summary>
    Private Sub Entered_Password_Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User_Password_Box.TextChanged
        User_Password_Button.Visible = True
    End Sub

    Private Sub Save_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Button.Click
        ' Stores the typed text as the default that Load puts back into the box.
        My.Settings.Default_Password = User_Password_Box.Text
        MessageBox.Show("Password saved.")
    End Sub
End Class

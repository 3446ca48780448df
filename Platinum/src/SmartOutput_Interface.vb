' Reads the status of a smart output device over I2C through DeviceProxy.I2CInstance and shows
' each value in the form's text fields. The CS0/CS1 selectors and the numeric address stay in step
' through their change handlers. Refresh_Device_Info runs a fixed sequence of reads, stops at the
' first failed read, and reports the result in TransStatus through DisplayError. A timer repeats
' the refresh while auto refresh is checked. The IsRefreshing flag makes the tick skip while a
' refresh is already running.
Imports Peldenor.Sensor
Imports Peldenor.App.Common
Imports Peldenor.Sensor.SmartSensor
Public Class SmartOutput_Interface
    Dim RqstData(16) As Byte
    Dim RespData(16) As Byte
    ''' <summary>
    ''' Set for the whole of Refresh_Device_Info, including early exits, because the Finally block
    ''' clears it.
    ''' </summary>
    Dim IsRefreshing As Boolean

    Private Sub CS0_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CS0_Select.CheckedChanged
        If (CS0_Select.Checked = True) Then
            ' Setting the address raises I2C_Address_ValueChanged, which then sets both check
            ' boxes to match.
            I2C_Address.Value = 96
        End If
    End Sub

    Private Sub CS1_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CS1_Select.CheckedChanged
        If (CS1_Select.Checked = True) Then
            I2C_Address.Value = 98
        End If
    End Sub

    ''' <summary>
    ''' An address of 96 checks CS0, 98 checks CS1, and any other value clears both, so neither
    ''' selector claims a custom address.
    ''' </summary>
    Private Sub I2C_Address_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I2C_Address.ValueChanged
        If (I2C_Address.Value = 96) Then
            CS0_Select.Checked = True
            CS1_Select.Checked = False
        ElseIf I2C_Address.Value = 98 Then
            CS0_Select.Checked = False
            CS1_Select.Checked = True
        Else
            CS0_Select.Checked = False
            CS1_Select.Checked = False
        End If
    End Sub


    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        Refresh_Device_Info()
    End Sub

    Private Sub Refresh_Device_Info()
        Dim Status As I2C_ERRORS
        Dim Version As UInt32
        IsRefreshing = True
        Try
            ' Every read uses the current channel and address values. Version receives the result
            ' of each read in turn.
            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_COMMANDS.I2C_CMD_GET_GUID, I2C_Datatypes.UINT32_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                ' Exit Sub still runs Finally, so IsRefreshing is cleared. Fields that were not
                ' reached keep their previous text.
                Exit Sub
            End If
            ' X8 gives eight uppercase hex digits, so 0x1A2B is shown as 00001A2B.
            Device_ID_Display.Text = Version.ToString("X8")

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_COMMANDS.I2C_CMD_GET_REVISION_MAJOR_MINOR, I2C_Datatypes.UINT32_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            Version_Display.Text = ConvertUtil.VersionToString(Version)
            ' DONE is shown after the identity reads, and a later failed read overwrites it with
            ' its own status.
            DisplayError(I2C_ERRORS.DONE)

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_COMMANDS.I2C_Get_CNDF, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            ' The low byte is the channel count and the next byte is the definition count. For
            ' example, 0x0304 gives 4 channels and 3 definitions.
            Number_Of_Channels_Display.Text = (Version And 255).ToString
            Number_of_Definitions_Display.Text = ((Version >> 8) And 255).ToString

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_OUT_COMMANDS.I2C_CMD_OUTPUT_SYSTEM_CONTROL, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            System_Control_Display.Text = (Version And 255).ToString

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_OUT_COMMANDS.I2C_CMD_OUTPUT_FAULT, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            ' A low byte of zero means no fault. Otherwise the low byte is the fault code and the
            ' high byte is the process, both in hex, so 0x0215 gives "ERROR - 15" and "PROCESS -
            ' 02".
            If ((Version And 255) = 0) Then
                Fault_Code_Display.Text = "NO ERROR"
                Fault_Process_Display.Text = ""
            Else
                Fault_Code_Display.Text = "ERROR" + " - " + (Version And 255).ToString("X2")
                Fault_Process_Display.Text = "PROCESS" + " - " + (((Version >> 8) And 255).ToString("X2"))
            End If

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_OUT_COMMANDS.I2C_CMD_OUTPUT_INTERRUPT_CONTROL, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            Interrupt_Control_Display.Text = (Version And 255).ToString

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_OUT_COMMANDS.I2C_CMD_OUTPUT_TEMP_VOLT, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            Temperature_Display.Text = (Version And 255).ToString
            ' The value 0x7819 gives a temperature of 25 from the low byte and a voltage of 120 /
            ' 10 = 12 from the high byte. The / operator is floating division, so tenths are kept.
            Voltage_Display.Text = ((Version >> 8) And 255) / 10

            Status = DeviceProxy.I2CInstance.Read(Convert.ToInt32(I2C_Channel.Value), Convert.ToInt32(I2C_Address.Value), E_SS_OUT_COMMANDS.I2C_CMD_OUTPUT_SYSTEM_STATUS, I2C_Datatypes.UINT16_TYPE, Version)
            If (Status <> I2C_ERRORS.DONE) Then
                DisplayError(Status)
                Exit Sub
            End If
            ' The full 16-bit value is shown in decimal, unlike the masked bytes above.
            System_Status_Display.Text = Version
            DisplayError(I2C_ERRORS.DONE)

        Catch ew As Exception
            ' Exceptions from a read or a conversion go straight to TransStatus with their message
            ' instead of through DisplayError.
            TransStatus.Text = "ERROR" + " - " + ew.Message
        Finally
            IsRefreshing = False
        End Try
    End Sub

    ''' <summary>
    ''' Unlisted status values are shown with their numeric value appended, so unexpected codes can
    ''' still be told apart.
    ''' </summary>
    Private Sub DisplayError(ByVal Status As I2C_ERRORS)
        Select Case Status
            Case I2C_ERRORS.DONE
                TransStatus.Text = "DONE"
            Case I2C_ERRORS.INV_LEN
                TransStatus.Text = "INVALID LENGTH"
            Case I2C_ERRORS.MODBUS_ERR
                TransStatus.Text = "MODBUS ERROR"
            Case I2C_ERRORS.I2C_ERR
                TransStatus.Text = "I2C DEVICE ERROR"
            Case Else
                TransStatus.Text = "UNKNOW ERROR" + " - " & Status
        End Select
    End Sub

    Private Sub Device_Auto_Refresh_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Auto_Refresh_Timer.Tick
        ' A refresh runs only when the box is checked and no other refresh is in progress.
        If Device_Auto_Refresh.Checked = True And Not IsRefreshing Then
            Refresh_Device_Info()
        End If
    End Sub

    Private Sub Device_Auto_Refresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Device_Auto_Refresh.CheckedChanged
        ' The tick period comes from the timer's own Interval setting.
        If Device_Auto_Refresh.Checked Then
            Device_Auto_Refresh_Timer.Start()
        Else
            Device_Auto_Refresh_Timer.Stop()
        End If
    End Sub
End Class

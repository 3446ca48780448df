' A form that reads or writes one device register, treating its value as a 16-bit unsigned
' integer, a 32-bit unsigned integer or a single-precision float, depending on which type selector
' is checked. The Read and Write buttons each record a mode flag and run one pass. While auto
' refresh is checked, a timer repeats the last chosen pass every few seconds. Register and data
' text may carry a "0x" or "&h" prefix, or be treated as hex when a checkbox is set. Results
' appear in the status and read displays.
#Region "Imports"

Imports Microsoft.VisualBasic.ApplicationServices

#End Region

Public Class Modbus_Interface

#Region "Member variables"

    ''' <summary>
    ''' Holds the 16-bit value in a UInt32. On write it is narrowed to UInt16 with VB's default
    ''' overflow checking, so input above 65535 throws.
    ''' </summary>
    Private Integer_Value As UInt32
    Private Long_Value As UInt32
    Private Float_Value As Single
    Private Register_Value As Integer
    ''' <summary>
    ''' Set by whichever button was pressed last, and tells each timer tick whether to repeat a read
    ''' or a write.
    ''' </summary>
    Private Write_Mode As Boolean
    
#End Region

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Hide()
    End Sub

    Private Sub Read_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Read_Button.Click
        Write_Mode = False
        Read_Modbus()
    End Sub

    ''' <summary>
    ''' Parses the register address, reads it with the selected type, and shows the value or a
    ''' failure marker.
    ''' </summary>
    Private Sub Read_Modbus()
        Dim StringData As String = Register_Select.Text
        If StringData = "" Then
            MsgBox("Enter a register value")
            Return
        End If

        ' Rewrites a C-style prefix into VB's hex prefix, e.g. "0x10" becomes "&h10", which CType
        ' parses as 16.
        If StringData.StartsWith("0x") Then
            StringData = "&h" + StringData.Remove(0, 2)
        End If

        ' With the hex box checked, "10" becomes "&h10" (16); unchecked, it stays decimal 10.
        If (Not StringData.StartsWith("&h")) And Register_in_hex.Checked Then
            StringData = "&h" + StringData
        End If
                  
        ' Text that is neither a decimal nor an "&h" number throws InvalidCastException here, and
        ' nothing in this method catches it.
        Register_Value = CType(StringData, Integer)
        Dim OK As Boolean
        If Integer_Type_Select.Checked Then
            ' A nonzero return from Read counts as success. The first checked type wins, and float
            ' is the fallback when neither integer type is checked.
            OK = (Peldenor.App.Common.DeviceProxy.ProxyInstance.Read(Register_Value, GetType(UInt16), Integer_Value) <> 0)
        ElseIf Long_Type_Select.Checked Then
            OK = (Peldenor.App.Common.DeviceProxy.ProxyInstance.Read(Register_Value, GetType(UInt32), Long_Value) <> 0)
        Else
            OK = (Peldenor.App.Common.DeviceProxy.ProxyInstance.Read(Register_Value, GetType(Single), Float_Value) <> 0)
        End If

        If OK Then
            Status_Display.Text = "OK"

            If Integer_Type_Select.Checked Then
                If Hex_Data_Select.Checked Then
                    ' "X4" pads to four hex digits, e.g. 255 shows as "00FF"; "X8" below gives
                    ' "000000FF".
                    Read_Data_Display.Text = Integer_Value.ToString("X4")
                Else
                    Read_Data_Display.Text = Integer_Value.ToString()
                End If
            ElseIf Long_Type_Select.Checked Then
                If Hex_Data_Select.Checked Then
                    Read_Data_Display.Text = Long_Value.ToString("X8")
                Else
                    Read_Data_Display.Text = Long_Value.ToString()
                End If
            Else
                ' Float values are shown only in decimal; the hex option is ignored.
                Read_Data_Display.Text = Float_Value
            End If
        Else
            Status_Display.Text = "Failed"
            Read_Data_Display.Text = "???"
        End If
    End Sub

    Private Sub Write_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Write_Button.Click
        Write_Mode = True
        Write_Modbus()
    End Sub

    ''' <summary>
    ''' Uses the same register parsing as Read_Modbus, then parses the data text for the selected
    ''' type and writes it through the controller instance.
    ''' </summary>
    Private Sub Write_Modbus()

        Dim StringData As String = Register_Select.Text
        If StringData = "" Then
            MsgBox("Enter a register value")
            Return
        End If

        If StringData.StartsWith("0x") Then
            ' Replace changes every "0x" in the text, not just the leading one.
            StringData = StringData.Replace("0x", "&h")
        End If

        If (Not StringData.StartsWith("&h")) And Register_in_hex.Checked Then
            StringData = "&h" + StringData
        End If

        Register_Value = CType(StringData, Integer)
        Dim OK As Boolean
        If Integer_Type_Select.Checked Then
            StringData = Write_Data_Display.Text
            If StringData = "" Then
                MsgBox("Data value can not be blank")
                Return
            End If

            If StringData.StartsWith("0x") Then
                StringData = StringData.Replace("0x", "&h")
            End If

            If (Not StringData.StartsWith("&h")) And Hex_Data_Select.Checked Then
                StringData = "&h" + StringData
            End If

            ' "&hFFFF" parses to 65535, the largest value the UInt16 narrowing below accepts.
            Integer_Value = CType(StringData, UInteger)
            OK = Peldenor.App.Common.DeviceProxy.ControllerInstance.WriteIntValue(Register_Value, CType(Integer_Value, UInt16))
        ElseIf Long_Type_Select.Checked Then
            StringData = Write_Data_Display.Text
            If StringData = "" Then
                MsgBox("Data value can not be blank")
                Return
            End If

            If StringData.StartsWith("0x") Then
                StringData = StringData.Replace("0x", "&h")
            End If

            If (Not StringData.StartsWith("&h")) And Hex_Data_Select.Checked Then
                StringData = "&h" + StringData
            End If

            Long_Value = CType(StringData, UInteger)
            OK = Peldenor.App.Common.DeviceProxy.ControllerInstance.WriteLongValue(Register_Value, Long_Value)
        Else
            StringData = Write_Data_Display.Text
            If StringData = "" Then
                MsgBox("Data value can not be blank")
                Return
            End If

            Float_Value = CType(StringData, Single)
            OK = Peldenor.App.Common.DeviceProxy.ControllerInstance.WriteFloatValue(Register_Value, Float_Value)
        End If

        If OK Then
            Status_Display.Text = "OK"
        Else
            Status_Display.Text = "Failed"
            ' A failed write also blanks the read display with "???", so a stale read value is not
            ' left showing.
            Read_Data_Display.Text = "???"
        End If
    End Sub


    Private Sub UpdateTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.ValueChanged
        ' The control's value is in seconds and the timer's interval is in milliseconds, e.g. 2
        ' becomes 2000.
        Refresh_Timer.Interval = UpdateTimer.Value * 1000
    End Sub

    Private Sub Refresh_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Timer.Tick
        If Auto_Refresh_Enable.Checked = True Then
            ' Pauses the timer while a pass runs, so a message box cannot be opened again by later ticks.
            Refresh_Timer.Stop()
            Try
                If Write_Mode Then
                    Write_Modbus()
                Else
                    Read_Modbus()
                End If
            Finally
                ' Checks again because the box can be unchecked during the pass (for example while
                ' a message box is open). In that case CheckedChanged has already stopped the
                ' timer, and it must stay stopped.
                If Auto_Refresh_Enable.Checked Then
                    Refresh_Timer.Start()
                End If
            End Try
        End If
    End Sub

    Private Sub Auto_Update_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Refresh_Enable.CheckedChanged
        ' Resets the interval before starting, so the timer uses the current seconds value.
        Refresh_Timer.Interval = UpdateTimer.Value * 1000
        If Auto_Refresh_Enable.Checked Then
            Refresh_Timer.Start()
        Else
            Refresh_Timer.Stop()
        End If
    End Sub
End Class

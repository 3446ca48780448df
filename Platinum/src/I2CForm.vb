' Runs single I2C read and write transactions through the controller's register interface and
' shows the raw control and response words. Build_Command packs the index, address, channel and
' byte-count fields into one 32-bit control word. A read or write ORs in its request bit, writes
' the word to address 4112, then polls that address for the done or error flag. Payload bytes sit
' in 32-bit words from address 4114 upward, four per word, low byte first. Preset checkboxes and
' the address field keep each other in step, and a timer can repeat reads, with IsRefreshing
' keeping them from overlapping.
Imports Peldenor.Sensor.SmartSensor
Imports Peldenor.App.Common

Public Class I2CForm

    ''' <summary>
    ''' Staging buffer for write data. Only indices 0 to 15 are cleared and packed; the write path
    ''' reads up to four bytes past the current index, so a 16-byte count still stays in range.
    ''' </summary>
    Private Data_Image(16) As Byte

    Private Sub Refresh_Button_Click(sender As Object, e As System.EventArgs) Handles Refresh_Button.Click
        Call Refresh_Configuration()
    End Sub
    ''' <summary>
    ''' Rebuilds the control word so its display matches the current fields, and switches the form
    ''' back to read mode. It always returns True.
    ''' </summary>
    Public Function Refresh_Configuration() As Boolean
        Call Build_Command()

        Write_Button.Visible = False
        Read_Button.Visible = True
        Byte_Count.Enabled = True

        Return True
    End Function

    Private Sub Read_Button_Click(sender As System.Object, e As System.EventArgs) Handles Read_Button.Click

        Call Read_I2C_Data()

    End Sub
    ''' <summary>
    ''' Reads Byte_Count bytes from the module addressed by the current fields. Any exception is
    ''' swallowed, but IsRefreshing is still cleared afterwards, so timed reads can carry on.
    ''' </summary>
    Private Sub Read_I2C_Data()
        Dim ctrlReg As UInteger
        Dim responseReg As UInteger
        Dim returnWord As UInteger
        Dim ii As Integer = 0
        Dim jj As Integer = 0
        Dim readAddress As Integer
        Dim string1 As String = ""

        ' Set first so that Refresh_Timer_Tick skips a tick that arrives while this read is
        ' running.
        IsRefreshing = True

        Try
            ctrlReg = Build_Command() Or I2CModbus.READ_REQUEST

            Request_Display.Text = "0x" & ctrlReg.ToString("X8")
            DeviceProxy.ControllerInstance.WriteLongValue(4112, ctrlReg)
            ii = 0

            ' Polls at most three times. Once ii reaches 3, the left side of the Or is nonzero and
            ' the loop ends even if no flag has been set.
            Do
                responseReg = DeviceProxy.ControllerInstance.ReadLongValue(4112, 0)
                Response_Display.Text = "0x" & responseReg.ToString("X8")
                ii += 1
            Loop While ((ii = 3) Or (responseReg And (I2CModbus.DONE_FLAG Or I2CModbus.ERROR_FLAG))) = 0

            ' ERROR is shown unless the done flag alone is set: on the error flag, and when three
            ' polls pass with neither flag, as when no module answers.
            If (responseReg And (I2CModbus.ERROR_FLAG Or I2CModbus.DONE_FLAG)) <> I2CModbus.DONE_FLAG Then
                Response_Status_Label.Text = "ERROR"
                Read_Data_Display.Text = " ???"
            Else
                Response_Status_Label.Text = "DONE"
                readAddress = 4114
                ii = 0
                ' Unpacks each 32-bit word low byte first, at most four bytes per word. For
                ' example, with a count of 6 and 0x44332211 at 4114, the text starts "0x11, 0x22,
                ' 0x33, 0x44, ", and two more bytes come from 4116.
                Do
                    returnWord = DeviceProxy.ControllerInstance.ReadLongValue(readAddress, 0)
                    jj = 0
                    Do
                        string1 = string1 & "0x" & (returnWord And &HFF).ToString("X2")
                        returnWord = returnWord >> 8
                        ii += 1
                        ' The ", " separator is added only when another byte follows, so the text
                        ' never ends with a comma.
                        If ii >= Byte_Count.Value Then Exit Do
                        string1 = string1 & ", "
                        jj += 1
                    Loop While jj <= 3
                    If ii >= Byte_Count.Value Then Exit Do
                    ' Each 32-bit word takes two addresses, so the next word is two higher.
                    readAddress += 2
                Loop
                Read_Data_Display.Text = string1
            End If
        Catch ex As Exception

        End Try
        IsRefreshing = False


    End Sub

    ''' <summary>
    ''' Parses the typed bytes, writes them to the data words, and only then sends the write
    ''' request, so the data is already in place when the request bit is set.
    ''' </summary>
    Private Sub Write_Button_Click(sender As System.Object, e As System.EventArgs) Handles Write_Button.Click
        Dim ctrlReg As UInteger
        Dim returnWord As UInteger
        Dim ii, kk, jj As Integer
        Dim writeAddress As Integer
        Dim byteArray As String() = Write_Data_Display.Text.Split(New [Char]() {","c, " "c}, StringSplitOptions.RemoveEmptyEntries)

        ' Changing Byte_Count raises Byte_Count_ValueChanged, which rebuilds the control word with
        ' the new count.
        Byte_Count.Value = Math.Max(byteArray.Count, 1)

        For ii = 0 To 15
            Data_Image(ii) = 0
        Next

        ii = 0
        Try
            For Each Value As String In byteArray
                If Value.Trim(New [Char]() {" "c}) <> "" Then
                    If Value.StartsWith("0x") Then

                        ' Turns "0x1F" into the VB hex literal form "&h1F", which CByte accepts.
                        ' Plain decimal tokens pass unchanged. A value over 255 or an unparsable
                        ' token throws, and nothing is sent.
                        Value = Value.Replace("0x", "&h")
                    End If
                    Data_Image(ii) = CByte(Value)
                    ii += 1
                End If
            Next

        Catch ex As Exception
            MsgBox("Invalid Data string: " & Write_Data_Display.Text)
            Exit Sub
        End Try

        writeAddress = 4114
        jj = 0
        ii = 0
        ' Packs four staged bytes per word, with Data_Image(ii) as the low byte. For example,
        ' bytes 0x01, 0x02, 0x03 give 0x00030201. The loop always writes at least one word.
        Do
            returnWord = Data_Image(ii + 3)
            returnWord = returnWord << 8
            kk = Data_Image(ii + 2)
            returnWord = returnWord Or kk
            returnWord = returnWord << 8
            kk = Data_Image(ii + 1)
            returnWord = returnWord Or kk
            returnWord = returnWord << 8
            kk = Data_Image(ii + 0)
            returnWord = returnWord Or kk << 0
            DeviceProxy.ControllerInstance.WriteLongValue(writeAddress, returnWord)

            writeAddress += 2
            ii += 4
        Loop While ii < Byte_Count.Value


        ctrlReg = Build_Command() Or I2CModbus.WRITE_REQUEST

        DeviceProxy.ControllerInstance.WriteLongValue(4112, ctrlReg)
        jj = 0
        Do
            returnWord = DeviceProxy.ControllerInstance.ReadLongValue(4112, 0)
            Response_Display.Text = "0x" & returnWord.ToString("X8")
            jj += 1
        Loop While ((jj = 3) Or (returnWord And (I2CModbus.DONE_FLAG Or I2CModbus.ERROR_FLAG))) = 0

        ' Uses the same done/error test as the read path. On an error it also replaces the read
        ' display with " ???".
        If (returnWord And (I2CModbus.ERROR_FLAG Or I2CModbus.DONE_FLAG)) <> I2CModbus.DONE_FLAG Then
            Response_Status_Label.Text = "ERROR"
            Read_Data_Display.Text = " ???"
        Else
            Response_Status_Label.Text = "DONE"
        End If
        ' Hidden until the write text changes again, which shows the button once more.
        Write_Button.Visible = False

    End Sub
    ''' <summary>
    ''' Builds the control word from the form fields alone. The request bit is added by the caller.
    ''' The byte count is stored minus one, so a count of 4 goes in as 3, while 0 stays 0.
    ''' </summary>
    Private Function Build_Command() As UInteger
        Dim tempReg As UInteger = 0
        Dim returnWord As UInteger = 0

        returnWord = Convert.ToUInt32(I2C_Index.Value)
        tempReg = (tempReg And Not I2CModbus.INDEX_MASK) Or (returnWord << I2CModbus.INDEX_SHIFT)

        returnWord = Convert.ToUInt32(I2C_Address.Value)
        tempReg = (tempReg And Not I2CModbus.ADDRESS_MASK) Or (returnWord << I2CModbus.ADDRESS_SHIFT)

        returnWord = Convert.ToUInt32(I2C_Channel.Value)
        tempReg = (tempReg And Not I2CModbus.CHANNEL_MASK) Or (returnWord << I2CModbus.CHANNEL_SHIFT)

        returnWord = Convert.ToUInt32(Byte_Count.Value)
        If returnWord > 0 Then returnWord = returnWord - 1
        tempReg = (tempReg And Not I2CModbus.BYTECOUNT_MASK) Or (returnWord << I2CModbus.BYTECOUNT_SHIFT)

        Request_Display.Text = "0x" & tempReg.ToString("X8")
        Return tempReg
    End Function

    ''' <summary>
    ''' Wraps the address at both ends and ticks the preset that matches a known address on channel
    ''' 0. Ticking a preset runs its handler, which writes back the same address and channel 0.
    ''' </summary>
    Private Sub I2C_Address_ValueChanged(sender As System.Object, e As System.EventArgs) Handles I2C_Address.ValueChanged

        Base_Output_Select.Checked = False
        Smart_Output_Select.Checked = False
        ' Reaching Maximum wraps to 0, and going below 0 wraps to Maximum - 1, so stepping past
        ' either end cycles the address.
        If I2C_Address.Value = I2C_Address.Maximum Then
            I2C_Address.Value = 0
        ElseIf I2C_Address.Value < 0 Then
            I2C_Address.Value = I2C_Address.Maximum - 1
        ElseIf I2C_Address.Value = 80 And I2C_Channel.Value = 0 Then
            Base_Output_Select.Checked = True
            Isolated_Output_Select.Checked = False
            Smart_Output_Select.Checked = False
            Smart_Sensor_Select.Checked = False
        ElseIf I2C_Address.Value = 96 And I2C_Channel.Value = 0 Then
            Smart_Output_Select.Checked = True
            Isolated_Output_Select.Checked = False
            Base_Output_Select.Checked = False
            Smart_Sensor_Select.Checked = False
        ElseIf I2C_Address.Value = 98 And I2C_Channel.Value = 0 Then
            Isolated_Output_Select.Checked = True
            Smart_Output_Select.Checked = False
            Base_Output_Select.Checked = False
            Smart_Sensor_Select.Checked = False
        ElseIf I2C_Address.Value = 104 And I2C_Channel.Value = 0 Then
            Smart_Sensor_Select.Checked = True
            Isolated_Output_Select.Checked = False
            Base_Output_Select.Checked = False
            Smart_Output_Select.Checked = False
        End If

        Call Build_Command()
        Read_Button.Visible = True

    End Sub

    Private Sub I2C_Register_ValueChanged(sender As System.Object, e As System.EventArgs) Handles I2C_Index.ValueChanged

        ' Keeps the index within one byte: stepping above 255 wraps to 0, and below 0 wraps to
        ' 255.
        If I2C_Index.Value > 255 Then
            I2C_Index.Value = 0
        ElseIf I2C_Index.Value < 0 Then
            I2C_Index.Value = 255
        End If
        Call Build_Command()
        Read_Button.Visible = True

    End Sub

    Private Sub I2C_Channel_ValueChanged(sender As System.Object, e As System.EventArgs) Handles I2C_Channel.ValueChanged

        Call Build_Command()
        ' Every preset assumes channel 0, so a nonzero channel unticks them.
        If I2C_Channel.Value <> 0 Then
            Base_Output_Select.Checked = False
            Smart_Output_Select.Checked = False
            Smart_Sensor_Select.Checked = False
        End If
        Read_Button.Visible = True

    End Sub

    Private Sub Byte_Count_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Byte_Count.ValueChanged

        Call Build_Command()
        Read_Button.Visible = True

    End Sub

    Private Sub Write_Data_Display_TextChanged(sender As System.Object, e As System.EventArgs) Handles Write_Data_Display.TextChanged
        Dim byteArray As String() = Write_Data_Display.Text.Split(New [Char]() {","c, " "c}, StringSplitOptions.RemoveEmptyEntries)

        ' Keeps the byte count equal to the number of comma- or space-separated tokens, with a
        ' minimum of 1, so empty text still gives a count of 1.
        Byte_Count.Value = Math.Max(byteArray.Count, 1)

        Write_Button.Visible = True

    End Sub

    Private Sub Base_Output_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Base_Output_Select.CheckedChanged
        If Base_Output_Select.Checked = True Then
            I2C_Address.Value = 80
            I2C_Channel.Value = 0
        End If

    End Sub

    Private Sub Smart_Output_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Smart_Output_Select.CheckedChanged
        If Smart_Output_Select.Checked = True Then
            I2C_Address.Value = 96
            I2C_Channel.Value = 0
        End If

    End Sub

    Private Sub Smart_Sensor_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Smart_Sensor_Select.CheckedChanged
        If Smart_Sensor_Select.Checked = True Then
            I2C_Address.Value = 104
            I2C_Channel.Value = 0
        End If

    End Sub

    Private Sub UpdateTimer_ValueChanged(sender As System.Object, e As System.EventArgs) Handles UpdateTimer.ValueChanged
        ' The update value is in seconds and the timer interval in milliseconds, so 2 becomes
        ' 2000.
        Refresh_Timer.Interval = UpdateTimer.Value * 1000
    End Sub

    Private Sub Refresh_Timer_Tick(sender As System.Object, e As System.EventArgs) Handles Refresh_Timer.Tick
        If (Auto_Refresh_Enable.Checked = True AndAlso IsRefreshing = False) Then
            Call Read_I2C_Data()
        End If
    End Sub

    Private Sub Auto_Update_Enable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Auto_Refresh_Enable.CheckedChanged
        ' The interval is set before Start so the first tick uses the current update value.
        Refresh_Timer.Interval = UpdateTimer.Value * 1000
        If Auto_Refresh_Enable.Checked Then
            Refresh_Timer.Start()
        Else
            Refresh_Timer.Stop()
        End If
    End Sub
    ''' <summary>
    ''' True while Read_I2C_Data runs. The timer tick checks it to avoid starting a second read.
    ''' </summary>
    Private IsRefreshing As Boolean

    Private Sub Isolated_Output_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Isolated_Output_Select.CheckedChanged
        If Isolated_Output_Select.Checked = True Then
            I2C_Address.Value = 98
            I2C_Channel.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Builds the control word once at load so the request display is filled before any user input.
    ''' </summary>
    Private Sub I2CForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Refresh_Configuration()

    End Sub

End Class

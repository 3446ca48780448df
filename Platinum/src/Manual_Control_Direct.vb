' Lets the operator drive one of six controller outputs directly, or feed a manual input value, by
' writing registers through DeviceProxy.ControllerInstance. The Disable, Output and Input
' selectors each tell Form1 which run mode to use and enable only the matching control group. On
' load the form reads each output's base register, decodes its type and number, and fills
' cbOutputSelect. SelectedOutput then decides which control register the output slider writes, and
' closing the form puts Form1 back in Disable mode.
Imports Peldenor.App.Common
Imports Peldenor.Sensor.Platinum
Public Class Manual_Control_Direct
    ''' <summary>
    ''' Maps the zero-based combo index 0 to 5 to each output's base register, which is read only at
    ''' load to describe the output.
    ''' </summary>
    Private OutputBaseDict = New Dictionary(Of Integer, PlatinumRegisters) From {{0, PlatinumRegisters.Output_1_base}, {1, PlatinumRegisters.Output_2_base}, {2, PlatinumRegisters.Output_3_base}, {3, PlatinumRegisters.Output_4_base}, {4, PlatinumRegisters.Output_5_base}, {5, PlatinumRegisters.Output_6_base}}
    ''' <summary>
    ''' Maps the same index to the output's control register, the register UpdateOutput writes.
    ''' </summary>
    Private OutputStateDict = New Dictionary(Of Integer, PlatinumRegisters) From {{0, PlatinumRegisters.Output_1_control}, {1, PlatinumRegisters.Output_2_control}, {2, PlatinumRegisters.Output_3_control}, {3, PlatinumRegisters.Output_4_control}, {4, PlatinumRegisters.Output_5_control}, {5, PlatinumRegisters.Output_6_control}}
    ''' <summary>
    ''' Index into OutputStateDict, kept equal to cbOutputSelect.SelectedIndex.
    ''' </summary>
    Dim SelectedOutput As Integer
    Private Sub Disable_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disable_Select.CheckedChanged
        ' Only the checked case acts; when Disable is unchecked, the newly checked selector's
        ' handler sets the mode.
        If Disable_Select.Checked Then
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            grpInputControl.Enabled = False
            grpOutputControl.Enabled = False
        End If
    End Sub

    Private Sub Output_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Slider.Scroll
        UpdateOutput()
    End Sub
    Private Sub UpdateOutput()
        ' Outside Output mode the slider is ignored and nothing is written to the device.
        If Output_Select.Checked Then
            Dim Output_Value As Single = Output_Slider.Value
            Output_Display.Text = Output_Value
            ' Scales the slider percentage to full 16-bit range, e.g. 50 gives 50 * 65535 / 100 =
            ' 32767.5, which CInt rounds half-to-even to 32768.
            Dim ioutput = CInt(Output_Value * 65535 / 100)
            ' Direct Control used
            DeviceProxy.ControllerInstance.WriteIntValue(OutputStateDict.Item(SelectedOutput), ioutput)
        End If
    End Sub

    Private Sub Output_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Select.CheckedChanged
        If Output_Select.Checked Then
            grpOutputControl.Enabled = True
            ' Setting Value in code does not raise Scroll, so entering Output mode resets the
            ' slider without writing to the device.
            Output_Slider.Value = 0
            Output_Display.Text = 0
            Form1.Set_Run_Mode(Form1.RunMode.Output_Direct)
        Else
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            grpOutputControl.Enabled = False
        End If
    End Sub

    Private Sub Input_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Select.CheckedChanged
        If Input_Select.Checked Then
            grpInputControl.Enabled = True
            Form1.Set_Run_Mode(Form1.RunMode.Relative_Only)
        Else
            grpInputControl.Enabled = False
        End If
    End Sub

    Private Sub Input_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Slider.Scroll
        ProcessInputUpdate()
    End Sub

    Private Sub ProcessInputUpdate()
        If Input_Select.Checked Then
            Dim Input_Value As Single = Input_Slider.Value
            Input_Display.Text = Input_Value
            ' The slider value is written as a float to fixed register 528 with no scaling, so the
            ' selected range sets the limits of what can be sent.
            DeviceProxy.ControllerInstance.WriteFloatValue(528, Input_Value)
        End If
    End Sub
    Dim Input_Max As Single
    Private Sub Input_Range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Range.SelectedIndexChanged
        ' Index 0 gives a slider range of -100 to 100, index 1 gives 0 to 1000, and index 2 gives
        ' -1000 to 1000.
        Select Case Input_Range.SelectedIndex
            Case 0 : Input_Slider.Minimum = -100 : Input_Slider.Maximum = 100
                Input_Slider.TickFrequency = 20
                Input_Max = 100
            Case 1 : Input_Max = 1000 : Input_Slider.Minimum = 0 : Input_Slider.Maximum = 1000
                Input_Slider.TickFrequency = 100
            Case 2 : Input_Slider.Minimum = -1000 : Input_Slider.Maximum = 1000
                Input_Slider.TickFrequency = 200
                Input_Max = 1000
        End Select
    End Sub

    Private Sub Manual_Control_Direct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each assignment raises its change handler, so the input slider is set to -100 to 100 and
        ' Form1 is put in Disable mode before outputs are read.
        Input_Range.SelectedIndex = 0
        Disable_Select.Checked = True
        cbOutputSelect.Items.Clear()
        Dim I As Integer = 0
        Do While I <= 5
            Dim Base As PlatinumRegisters = OutputBaseDict.Item(I)


            ' The type word holds the output number in its upper bits and the type in the bits
            ' kept by the mask.
            Dim OutputType As OutputTypes = DeviceProxy.ControllerInstance.ReadIntValue(Base + 0, 0)
            Dim OutputNumber As Integer = OutputType >> PlatinumSharedVariables.Output_Number_Shift
            OutputType = OutputType And PlatinumSharedVariables.Output_Type_Mask

            Dim OutputStr As String
            Select Case OutputType
                Case OutputTypes.Not_Defined : OutputStr = "    --"
                Case OutputTypes.STR : OutputStr = "STR" & OutputNumber
                Case OutputTypes.SSR : OutputStr = "SSR" & OutputNumber
                Case OutputTypes.DTR : OutputStr = "DTR" & OutputNumber
                Case OutputTypes.DC : OutputStr = "DC" & OutputNumber
                Case OutputTypes.IDC : OutputStr = "IDC" & OutputNumber
                Case OutputTypes.AN : OutputStr = "AN" & OutputNumber
                Case OutputTypes.IAN : OutputStr = "IAN" & OutputNumber
            End Select
            cbOutputSelect.Items.Add(OutputStr)
            I += 1
        Loop
        ' This raises cbOutputSelect_SelectedIndexChanged, which zeroes the slider and display.
        cbOutputSelect.SelectedIndex = 0
        SelectedOutput = 0
    End Sub

    Private Sub cbOutputSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOutputSelect.SelectedIndexChanged
        Output_Display.Text = 0
        Output_Slider.Value = 0
        ' Runs before SelectedOutput changes, so in Output mode the previously selected output is
        ' driven to zero before the new one is selected.
        UpdateOutput()
        SelectedOutput = cbOutputSelect.SelectedIndex
    End Sub

    Private Sub Output_Display_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Output_Display.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The text is rounded to a whole number, and non-numeric text or a value outside
            ' 0 to 100 is ignored.
            Dim NewValue As Double
            ' Value is set in code, which raises no Scroll event, so UpdateOutput is called
            ' explicitly; e.g. "42.6" rounds to 43 and is accepted.
            If Double.TryParse(Output_Display.Text, NewValue) AndAlso Math.Round(NewValue) >= Output_Slider.Minimum AndAlso Math.Round(NewValue) <= Output_Slider.Maximum Then
                Output_Slider.Value = CInt(NewValue)
                UpdateOutput()
            End If
        End If
    End Sub

    Private Sub Input_Display_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Input_Display.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim NewValue As Double
            ' The check follows the current range, so with index 0 selected an entry of 150 is
            ' ignored.
            If Double.TryParse(Input_Display.Text, NewValue) AndAlso Math.Round(NewValue) >= Input_Slider.Minimum AndAlso Math.Round(NewValue) <= Input_Slider.Maximum Then
                Input_Slider.Value = CInt(NewValue)
                ProcessInputUpdate()
            End If
        End If
    End Sub

    Private Sub Manual_Control_Direct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Ensures the controller leaves manual mode however the form is closed.
        Form1.Set_Run_Mode(Form1.RunMode.Disable)
    End Sub

End Class

' A manual control form lets the user switch the controller's run mode through Form1 and drive it
' by hand with two sliders, each writing its value as a float via DeviceProxy.ControllerInstance.
' Checking the disable box sets disable mode and turns off both sliders and both selection boxes.
' A slider writes only while its own box is checked. Loading the form picks the first input range
' and starts in disable mode.
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common

Public Class Manual_Control

    Dim SelectedOutput As Integer
    ''' <summary>
    ''' Declared without a type, this counts label double-clicks toward opening the direct control
    ''' window.
    ''' </summary>
    Dim Hidden_Menu_Count = 0
    ''' <summary>
    ''' Holds the magnitude of the chosen input range, for example 100 for index 0.
    ''' </summary>
    Dim Input_Max As Single

    ''' <summary>
    ''' Also runs on FormClosing, so closing while disable is checked sets disable mode again;
    ''' unchecking the box does nothing here.
    ''' </summary>
    Private Sub Disable_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disable_Select.CheckedChanged, Me.FormClosing
        If Disable_Select.Checked = True Then
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            Output_Slider.Enabled = False
            Input_Slider.Enabled = False
            ' Unchecking these fires their own CheckedChanged handlers, which disable their
            ' sliders again.
            Input_Select.Checked = False
            Output_Select.Checked = False
        End If
    End Sub

    Private Sub Output_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Slider.Scroll
        If Output_Select.Checked = True Then
            Dim Manual_Output As Single
            ' The integer slider position widens to Single, so 42 is written and shown as 42.
            Manual_Output = Output_Slider.Value 'Convert to single value
            Output_Display.Text = Manual_Output
            DeviceProxy.ControllerInstance.WriteFloatValue(&H22A, Manual_Output)
        End If
    End Sub

    Private Sub Output_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Select.CheckedChanged

        If Output_Select.Checked = True Then
            Output_Slider.Enabled = True

            Form1.Set_Run_Mode(Form1.RunMode.Output_Direct)
        Else
            Output_Slider.Enabled = False
        End If

    End Sub

    Private Sub Input_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Select.CheckedChanged
        If Input_Select.Checked = True Then
            Input_Slider.Enabled = True
            Form1.Set_Run_Mode(Form1.RunMode.Relative_Only)
        Else
            Input_Slider.Enabled = False
        End If
    End Sub

    Private Sub Input_Slider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Slider.Scroll
        If Input_Select.Checked = True Then
            Dim Input_Setpoint As Single
            Input_Setpoint = Input_Slider.Value 'Convert to single value
            Input_Display.Text = Input_Setpoint
            DeviceProxy.ControllerInstance.WriteFloatValue(528, Input_Setpoint)
        End If
    End Sub

    Private Sub Input_Range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Input_Range.SelectedIndexChanged
        ' Each case sets the slider span and tick spacing: index 0 gives -100 to 100 with ticks
        ' every 20, index 1 gives 0 to 1000, and index 2 gives -1000 to 1000.
        Select Case Input_Range.SelectedIndex
            Case 0
                Input_Slider.Minimum = -100
                Input_Slider.Maximum = 100
                Input_Slider.TickFrequency = 20
                Input_Max = 100.0
            Case 1
                Input_Max = 1000.0
                Input_Slider.Minimum = 0
                Input_Slider.Maximum = 1000
                Input_Slider.TickFrequency = 100
            Case 2
                Input_Slider.Minimum = -1000
                Input_Slider.Maximum = 1000
                Input_Slider.TickFrequency = 200
                Input_Max = 1000.0
            ' Any other index leaves the slider and Input_Max unchanged.
            Case Else

        End Select
    End Sub

    Private Sub Manual_Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index fires the range handler, so the slider spans -100 to 100 before first
        ' use.
        Input_Range.SelectedIndex = 0
        Disable_Select.Checked = True
    End Sub

    Private Sub Label2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick
        Hidden_Menu_Count += 1
        ' Every second double-click opens a new window and resets the count, so counts go 1, then
        ' 2 and back to 0.
        If Hidden_Menu_Count >= 2 Then
            Hidden_Menu_Count = 0

            Dim NewChild As New Manual_Control_Direct
            NewChild.Show()

        End If
    End Sub

End Class

''' <summary>
''' A user control that shows and edits one alarm's settings, with most public properties passing
''' straight through to its child controls, so reading a property returns what is on screen and
''' writing one changes the screen. The Update and Refresh buttons pass the whole control to
''' My.Forms.Alarms, which works with this instance through these properties. Almost every input's
''' change handler makes Update_Button visible to flag an unsent edit. Writing Checked or
''' SelectedIndex from code raises the same change events, so a refresh that fills the fields also
''' shows the button, and nothing in this class hides it again. Several options use small integer
''' codes, and the getters and setters below define how each code maps to a radio button.
''' </summary>
Public Class AlarmControl

    ''' <summary>
    ''' Stored flags with no effect inside this class; only their property pairs read or write them.
    ''' </summary>
    Private _Auto_Refresh_Enable As Boolean
    Private _AutoUpdate_Enable As Boolean
    ''' <summary>
    ''' Holds the last value given to Alarm_Type from code, so its getter does not follow a
    ''' selection the user makes in Type_Select.
    ''' </summary>
    Private Current_Type As Integer
    Private Current_Mode As Peldenor.Sensor.Platinum.AlarmModes
    Private Current_Alarm_Number As Integer
    Private Current_Setpoint As Integer = 0

    Public Property Auto_Refresh_Enable() As Boolean
        Get
            Return _Auto_Refresh_Enable
        End Get
        Set(ByVal value As Boolean)
            _Auto_Refresh_Enable = value
        End Set
    End Property
    Public Property AutoUpdate_Enable() As Boolean
        Get
            Return _AutoUpdate_Enable
        End Get
        Set(ByVal value As Boolean)
            _AutoUpdate_Enable = value
        End Set
    End Property
    Public Property Alarm_Type() As Integer
        Get
            Return Current_Type
        End Get
        Set(ByVal value As Integer)
            Current_Type = value
            ' ComboBox accepts only -1 or an index within its item count, so an out-of-range type
            ' code throws here after Current_Type has already been updated.
            Type_Select.SelectedIndex = value
        End Set
    End Property
    Public Property Alarm_Number() As Integer
        Get
            Return Current_Alarm_Number
        End Get
        Set(ByVal value As Integer)
            Current_Alarm_Number = value
            ' Caption built from the number, e.g. 3 gives "Alarm.3".
            Alarm_Info.Text = "Alarm." & value
        End Set
    End Property
    ''' <summary>
    ''' Codes are 0 absolute, 1 deviation from SP1, 2 deviation from SP2 and 3 rbtnDevCSPT.
    ''' </summary>
    Public Property Alarm_Mode() As Integer
        Get
            If btnAbsolute.Checked Then Return 0
            If rbtnDevSP1.Checked Then Return 1
            If rbtnDevSP2.Checked Then Return 2
            ' Fallback: when none of the first three buttons is checked the getter reports 3, even
            ' if rbtnDevCSPT is not checked either.
            Return 3
        End Get
        Set(ByVal value As Integer)
            Select Case value
                Case 0
                    btnAbsolute.Checked = True
                Case 1
                    rbtnDevSP1.Checked = True
                Case 2
                    rbtnDevSP2.Checked = True
                Case 3
                    rbtnDevCSPT.Checked = True
                ' Values outside 0 to 3 change nothing and keep the current selection.
                Case Else
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Thresholds are passed through as they are; this control does not check that low is at most
    ''' high.
    ''' </summary>
    Public Property Alarm_Absolute_Low() As Single
        Get
            Return Alarm_Absolute_Low_Display.Value
        End Get
        Set(ByVal value As Single)
            Alarm_Absolute_Low_Display.Value = value
        End Set
    End Property
    Public Property Alarm_Absolute_High() As Single
        Get
            Return Alarm_Absolute_High_Display.Value
        End Get
        Set(ByVal value As Single)
            Alarm_Absolute_High_Display.Value = value
        End Set
    End Property
    Public Property Alarm_Deviation_Low() As Single
        Get
            Return Alarm_Deviation_Low_Display.Value
        End Get
        Set(ByVal value As Single)
            Alarm_Deviation_Low_Display.Value = value
        End Set
    End Property
    Public Property Alarm_Deviation_High() As Single
        Get
            Return Alarm_Deviation_High_Display.Value
        End Get
        Set(ByVal value As Single)
            Alarm_Deviation_High_Display.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Codes are 0 no change, 1 green, 2 red and 3 amber; the getter returns 3 whenever none of the
    ''' other three is checked.
    ''' </summary>
    Public Property Alarm_Color() As Integer
        Get
            If NoChange.Checked Then Return 0
            If RedColor.Checked = True Then Return 2
            If GreenColor.Checked = True Then Return 1
            Return 3
        End Get
        Set(ByVal value As Integer)
            If value = 2 Then
                RedColor.Checked = True
            ElseIf value = 1 Then
                GreenColor.Checked = True
            ElseIf value = 3 Then
                AmberColor.Checked = True
            Else
                NoChange.Checked = True
            End If

        End Set

    End Property
    Public Property Alarm_High_High_Mode() As Boolean
        Get
            Return Hi_Hi_Enable.Checked
        End Get
        Set(ByVal value As Boolean)
            Hi_Hi_Enable.Checked = value
        End Set
    End Property
    Public Property Alarm_High_High_Offset() As Single
        Get
            Return Alarm_High_High_Display.Value
        End Get
        Set(ByVal value As Single)
            Alarm_High_High_Display.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Codes are 0 unlatched, 1 latched, 3 either and 2 remote; remote is the getter's fallback
    ''' rather than a tested state.
    ''' </summary>
    Public Property Alarm_Latch_Type() As Integer
        Get
            If Unlatched.Checked Then Return 0
            If Latch.Checked = True Then Return 1
            If Latch_Either.Checked = True Then Return 3
            Return 2
        End Get
        Set(ByVal value As Integer)
            If value = 0 Then
                Unlatched.Checked = True
            ElseIf value = 1 Then
                Latch.Checked = True
            ElseIf value = 3 Then
                Latch_Either.Checked = True
            Else
                Latch_Remote.Checked = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' True means rbtnOutputAct is selected; the setter writes both buttons so that exactly one
    ''' ends up checked, however the buttons are grouped.
    ''' </summary>
    Public Property Alarm_Closure_Type() As Boolean
        Get
            Return rbtnOutputAct.Checked
        End Get
        Set(ByVal value As Boolean)
            rbtnOutputAct.Checked = value
            rbtnOutputDeact.Checked = Not value
        End Set
    End Property
    ''' <summary>
    ''' Same pattern as Alarm_Closure_Type: True selects rbtnPowerOnAct and the setter writes both
    ''' buttons.
    ''' </summary>
    Public Property Alarm_Power_On() As Boolean
        Get
            Return rbtnPowerOnAct.Checked
        End Get
        Set(ByVal value As Boolean)
            rbtnPowerOnAct.Checked = value
            rbtnPowerOnInAct.Checked = Not value
        End Set
    End Property
    Public Property Alarm_On_Delay() As Single
        Get
            Return Delay_On.Value
        End Get
        Set(ByVal value As Single)
            Delay_On.Value = value
        End Set
    End Property
    Public Property Alarm_Off_Delay() As Single
        Get
            Return Delay_Off.Value
        End Get
        Set(ByVal value As Single)
            Delay_Off.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Passes this instance so the Alarms form can read all settings from its properties and send
    ''' them.
    ''' </summary>
    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        My.Forms.Alarms.Update_Alarm_Configuration(Me)
    End Sub

    ''' <summary>
    ''' Asks the Alarms form to load the current settings into this control through the property
    ''' setters, which also raises the change handlers below.
    ''' </summary>
    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        My.Forms.Alarms.Refresh_Alarm_Configuration(Me)
    End Sub

    ''' <summary>
    ''' Every handler from here down only marks the alarm as edited by showing Update_Button, so it
    ''' does not matter which control fired or how often.
    ''' </summary>
    Private Sub Absolute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbsolute.CheckedChanged
        Update_Button.Visible = True
    End Sub
    ''' <summary>
    ''' One handler serves two buttons; a radio switch fires CheckedChanged for both the newly
    ''' checked and the unchecked button, and showing the button twice does no harm.
    ''' </summary>
    Private Sub Deviation_SP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDevCSPT.CheckedChanged, rbtnDevSP1.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Deviation_SP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDevSP2.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Alarm_Absolute_Low_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_Absolute_Low_Display.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Alarm_Absolute_High_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_Absolute_High_Display.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Alarm_Deviation_Low_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_Deviation_Low_Display.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Alarm_Deviation_High_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_Deviation_High_Display.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Alarm_High_High_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm_High_High_Display.ValueChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Hi_Hi_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hi_Hi_Enable.CheckedChanged
        Update_Button.Visible = True

    End Sub
    Private Sub RedColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedColor.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub GreenColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreenColor.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub NoChange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoChange.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub AmberColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmberColor.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Delay_On_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delay_On.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Delay_Off_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delay_Off.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub APON_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Update_Button.Visible = True
    End Sub
    Private Sub CtCl_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Update_Button.Visible = True
    End Sub
    Private Sub Unlatched_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unlatched.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Latch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Latch.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Latch_Either_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Latch_Either.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub Latch_Remote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Latch_Remote.CheckedChanged
        Update_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Also fires when the Alarm_Type setter changes SelectedIndex, not only on user selection.
    ''' </summary>
    Private Sub Type_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Type_Select.SelectedIndexChanged
        Update_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Only the "act" button of each pair is wired. Switching to the other button reaches this
    ''' handler because the act button's state changes with it, as the paired setters also ensure.
    ''' </summary>
    Private Sub rbtnPowerOnAct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnPowerOnAct.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub rbtnOutputAct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnOutputAct.CheckedChanged
        Update_Button.Visible = True
    End Sub
    Private Sub rbtnDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Update_Button.Visible = True
    End Sub
End Class

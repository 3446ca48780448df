' Mirrors a 32-bit feature-enable word held by the connected controller at address &H1000 as a set
' of checkboxes. When the form loads, or when Refresh is clicked, the word is read and each
' checkbox is set from one bit. Clicking Update packs the checkboxes back into a word and writes
' it to the device. Any checkbox change shows the Update button, and every read or write hides it
' again. If the device refuses a write, the write-protected label is shown and the device is read
' again, so the boxes show what the device holds.
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common

Public Class Features

    Private _AutoUpdate_Enable As Boolean

    Public Property AutoUpdate_Enable() As Boolean
        Get
            Return _AutoUpdate_Enable
        End Get
        Set(ByVal value As Boolean)
            _AutoUpdate_Enable = value
        End Set
    End Property

    ''' <summary>
    ''' Writing clears the pending-edit state, because Update_Features_Configuration always hides
    ''' the button afterwards, whether or not the write is accepted.
    ''' </summary>
    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        Update_Features_Configuration()
    End Sub

    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        ' The read comes first and the label is cleared only after it, because
        ' Refresh_Configuration never touches the label itself.
        Refresh_Configuration()
        Write_Protected_Label.Visible = False
    End Sub

    ''' <summary>
    ''' The read result is not checked, so this returns True whenever the read call returns without
    ''' throwing. It is shared by the Load, Refresh and failed-write paths.
    ''' </summary>
    Public Function Refresh_Configuration() As Boolean
        Dim b As Boolean = False
        Dim Value As UInt32

        'Read Feature Enables F0001
        Value = DeviceProxy.ControllerInstance.ReadLongValue(&H1000, 0)
        ' For example, a read of &H10000003 checks TC, RTD and PID and clears every other box.
        ' Bits with no checkbox, such as &H20 or &H800, are dropped here.
        Encode_Features(Value)

        ' Setting Checked in Encode_Features raises the CheckedChanged handlers below, which show
        ' Update_Button. Hiding it only after decoding keeps a plain reload from looking like an
        ' unsaved edit.
        Update_Button.Visible = False

        b = True
        Return b

    End Function

    ''' <summary>
    ''' Each box is set from a single mask tested with And against zero. The bit order on screen
    ''' does not follow bit order, so the masks, not their position, decide the mapping. These masks
    ''' must stay identical to the ones in Update_Features_Configuration, or a read-then-write round
    ''' trip will move or lose bits.
    ''' </summary>
    Private Sub Encode_Features(ByVal Value As UInt32)

        TC_Enabled.Checked = (Value And &H1UI) <> 0UI
        RTD_Enabled.Checked = (Value And &H2UI) <> 0UI
        Thermistor_Enabled.Checked = (Value And &H4UI) <> 0UI
        Process_Enabled.Checked = (Value And &H8UI) <> 0UI
        External_Enabled.Checked = (Value And &H10UI) <> 0UI
        chbSmartSensorInput.Checked = (Value And &H100UI) <> 0UI

        Ethernet_Enabled.Checked = (Value And &H200000UI) <> 0UI
        Serial_Enabled.Checked = (Value And &H400000UI) <> 0UI

        PID_Enabled.Checked = (Value And &H10000000UI) <> 0UI
        Dual_PID_Enabled.Checked = (Value And &H8000000UI) <> 0UI
        Alarm_Enabled.Checked = (Value And &H20000000UI) <> 0UI
        Ramp_Soak_Enabled.Checked = (Value And &H40000000UI) <> 0UI
        ' The UI suffix keeps &H80000000 an unsigned 32-bit mask, so the top bit is tested like
        ' every other bit.
        On_Off_Control_Enabled.Checked = (Value And &H80000000UI) <> 0UI

        Annunciators_Enabled.Checked = (Value And &H4000000UI) <> 0UI

        Excitation_Enabled.Checked = (Value And &H1000UI) <> 0UI
        Remote_Setpoint_Enabled.Checked = (Value And &H2000UI) <> 0UI
        Digital_Input_Enabled.Checked = (Value And &H4000UI) <> 0UI
        Millisecond_Enabled.Checked = (Value And &H8000UI) <> 0UI
        Config_Menu_Enabled.Checked = (Value And &H10000UI) <> 0UI
        Config_Backdoor_Enabled.Checked = (Value And &H80000UI) <> 0UI
        Input_Boundary_Enabled.Checked = (Value And &H20000UI) <> 0UI
        Max_Decimal_Enabled.Checked = (Value And &H40000UI) <> 0UI

    End Sub

    ''' <summary>
    ''' This is the inverse of Encode_Features: every checkbox ORs its own mask into the word. It
    ''' always returns True, and the outcome of the write is shown only through the label.
    ''' </summary>
    Public Function Update_Features_Configuration() As Boolean
        Dim Value As UInt32
        Dim b As Boolean = False

        ' Starting from zero means unchecked boxes clear their bits. Every bit that has no
        ' checkbox, such as &H20, &H100000 or &H1000000, is also written as zero, whatever the
        ' device held before. For example, checking only TC and PID writes &H10000001.
        Value = &H0UI

        If TC_Enabled.Checked = True Then Value = Value Or &H1UI
        If RTD_Enabled.Checked = True Then Value = Value Or &H2UI
        If Thermistor_Enabled.Checked = True Then Value = Value Or &H4UI
        If Process_Enabled.Checked = True Then Value = Value Or &H8UI
        If External_Enabled.Checked = True Then Value = Value Or &H10UI
        If chbSmartSensorInput.Checked = True Then Value = Value Or &H100UI

        If Ethernet_Enabled.Checked = True Then Value = Value Or &H200000UI
        If Serial_Enabled.Checked = True Then Value = Value Or &H400000UI

        If PID_Enabled.Checked = True Then Value = Value Or &H10000000UI
        If Dual_PID_Enabled.Checked = True Then Value = Value Or &H8000000UI
        If Alarm_Enabled.Checked = True Then Value = Value Or &H20000000UI
        If Ramp_Soak_Enabled.Checked = True Then Value = Value Or &H40000000UI
        If On_Off_Control_Enabled.Checked = True Then Value = Value Or &H80000000UI

        If Excitation_Enabled.Checked = True Then Value = Value Or &H1000UI
        If Remote_Setpoint_Enabled.Checked = True Then Value = Value Or &H2000UI
        If Digital_Input_Enabled.Checked = True Then Value = Value Or &H4000UI
        If Millisecond_Enabled.Checked = True Then Value = Value Or &H8000UI
        If Config_Menu_Enabled.Checked = True Then Value = Value Or &H10000UI
        If Config_Backdoor_Enabled.Checked = True Then Value = Value Or &H80000UI
        If Input_Boundary_Enabled.Checked = True Then Value = Value Or &H20000UI
        If Max_Decimal_Enabled.Checked = True Then Value = Value Or &H40000UI

        If Annunciators_Enabled.Checked = True Then Value = Value Or &H4000000UI


        'Write Feature Enables (CH0 F0001)
        If DeviceProxy.ControllerInstance.WriteLongValue(&H1000, Value) = False Then
            ' A False return from WriteLongValue is the only failure signal used here, and it is
            ' reported as write protection.
            Write_Protected_Label.Visible = True
            ' Re-reading replaces the rejected edits with the device's current word. The label
            ' stays visible, because Refresh_Configuration leaves it alone.
            Refresh_Configuration()
        Else
            Write_Protected_Label.Visible = False
        End If

        ' The button is hidden on both outcomes, so after a failed write the user must change a
        ' box again before Update reappears.
        Update_Button.Visible = False
        b = True
        Return b

    End Function

    ''' <summary>
    ''' Each CheckedChanged handler only reveals Update_Button. They also fire while Encode_Features
    ''' loads values, which is why Refresh_Configuration hides the button after decoding.
    ''' </summary>
    Private Sub TC_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TC_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Process_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Process_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Thermistor_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Thermistor_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    ''' <summary>
    ''' One handler serves both the External and smart-sensor checkboxes.
    ''' </summary>
    Private Sub External_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles External_Enabled.CheckedChanged, chbSmartSensorInput.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub RTD_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RTD_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Ethernet_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ethernet_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Serial_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Serial_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub USB_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Update_Button.Visible = True
    End Sub

    Private Sub Input_Boundary_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Input_Boundary_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Millisecond_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Millisecond_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Config_Menu_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Config_Menu_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Digital_Input_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Digital_Input_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Remote_Setpoint_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Remote_Setpoint_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Max_Decimal_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Max_Decimal_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Excitation_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Excitation_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Aux_Input_Sim_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Update_Button.Visible = True
    End Sub

    Private Sub Input_Sim_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs)
        Update_Button.Visible = True
    End Sub

    Private Sub Config_Backdoor_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Config_Backdoor_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub PID_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles PID_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Dual_PID_Enabled_CheckedChanged(sender As Object, e As EventArgs) Handles Dual_PID_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Alarm_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Alarm_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Ramp_Soak_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ramp_Soak_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Annunciators_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Annunciators_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub On_Off_Control_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles On_Off_Control_Enabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Reading when the form loads means the checkboxes start from the device's word rather than
    ''' from designer defaults. It also leaves Update hidden until the user changes something.
    ''' </summary>
    Private Sub Features_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Refresh_Configuration()
    End Sub
End Class

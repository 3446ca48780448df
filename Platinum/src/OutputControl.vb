' Shows and edits the configuration of one controller output in a Windows Forms control. Assigning
' HW_Type decodes the hardware word into an output number and type, labels the type, sets the
' digital and analog flags and rebuilds the mode list bound to Mode_Select. Assigning Output_Mode
' then enables only the option groups that suit both that mode and those flags, and selects the
' matching list entry. HW_Type should therefore be set before Output_Mode. Editing most child
' controls reveals Update_Button, and the Refresh and Update buttons pass the whole control to
' Outputs.
Imports Peldenor.Sensor.Platinum
Public Class OutputControl

    Public Auto_Refresh_Enable As Boolean = False

    ''' <summary>
    ''' Set only by Display_HW_Type and read by Display_Output_Mode to decide which option groups a
    ''' mode may enable; the analog flag below works the same way.
    ''' </summary>
    Private _Output_Is_Digital As Boolean
    Public Property Output_Is_Digital() As Boolean
        Get
            Return _Output_Is_Digital
        End Get
        Set(ByVal value As Boolean)
            _Output_Is_Digital = value
        End Set
    End Property

    Private _Output_Is_Analog As Boolean
    Public Property Output_Is_Analog() As Boolean
        Get
            Return _Output_Is_Analog
        End Get
        Set(ByVal value As Boolean)
            _Output_Is_Analog = value
        End Set
    End Property

    Private _Base_Register As Integer
    Public Property Base_Register() As Integer
        Get
            Return _Base_Register
        End Get
        Set(ByVal value As Integer)
            _Base_Register = value
        End Set
    End Property

    Private Current_HW_Type As Integer
    Public Property HW_Type() As Integer
        Get
            Return Current_HW_Type
        End Get
        Set(ByVal value As Integer)
            Current_HW_Type = value
            ' Because of this call, assigning HW_Type also clears both flags, disables the option
            ' groups and rebuilds the mode list.
            Display_HW_Type(value)
        End Set
    End Property

    Private Current_Output_Type As Integer
    ''' <summary>
    ''' Stored as OutputModes but exposed as Integer; FindModeIndex compares it against the codes
    ''' held in Mode_Options.
    ''' </summary>
    Private Current_Output_Mode As OutputModes
    Private Current_Output_Number As Integer
    Private Current_Setpoint As Integer = 0

    Public Property Output_Number() As Integer
        Get
            Return Current_Output_Number
        End Get
        Set(ByVal value As Integer)
            Current_Output_Number = value
            ' The label joins the number to a fixed prefix, so 2 shows "Output.2".
            Output_Info.Text = "Output." & value
        End Set
    End Property

    Public Property Output_Type() As Integer
        Get
            Return Current_Output_Type
        End Get
        Set(ByVal value As Integer)
            Current_Output_Type = value
        End Set
    End Property

    Public Property Output_On_Off_Action() As OutputActions
        Get
            ' If no action radio is checked, the getter falls through to Split. The setter leaves
            ' the radios unchanged for any value outside the three cases.
            If Output_Action_Reverse.Checked = True Then
                Return OutputActions.OutputOnOffAction_Reverse
            ElseIf Output_Action_Direct.Checked = True Then
                Return OutputActions.OutputOnOffAction_Direct
            Else
                Return OutputActions.OutputOnOffAction_Split
            End If

        End Get
        Set(ByVal Value As OutputActions)

            Select Case Value
                Case OutputActions.OutputOnOffAction_Reverse
                    Output_Action_Reverse.Checked = True
                Case OutputActions.OutputOnOffAction_Direct
                    Output_Action_Direct.Checked = True
                Case OutputActions.OutputOnOffAction_Split
                    Output_Action_Split.Checked = True
            End Select

        End Set


    End Property

    Public Property Output_Pid_Action() As Integer
        Get
            ' Integer form of the same three radios: Reverse is 0, Direct is 1, and anything else
            ' is 2. The setter maps every value other than 0 or 1 to Split, so 5 checks Split.
            If Output_Action_Reverse.Checked Then Return 0
            If Output_Action_Direct.Checked Then Return 1
            Return 2
        End Get
        Set(ByVal value As Integer)
            If value = 0 Then
                Output_Action_Reverse.Checked = True
            ElseIf value = 1 Then
                Output_Action_Direct.Checked = True
            Else
                Output_Action_Split.Checked = True
            End If
        End Set
    End Property

    Public Property Output_Setpoint() As Integer
        Get
            ' Any state other than Setpoint_1 checked reads as 1, including neither radio checked.
            ' The setter ignores values other than 0 and 1.
            If Setpoint_1.Checked = True Then
                Return 0
            Else
                Return 1
            End If

        End Get
        Set(ByVal Value As Integer)

            Select Case Value
                Case 0
                    Setpoint_1.Checked = True
                Case 1
                    Setpoint_2.Checked = True
            End Select

        End Set
    End Property

    Private _Deadband As Integer
    Public Property Deadband() As Integer
        Get
            Return _Deadband
        End Get
        Set(ByVal value As Integer)
            _Deadband = value
        End Set
    End Property

    Private _Cycle_Time As Integer
    Public Property Cycle_Time() As Integer
        Get
            Return _Cycle_Time
        End Get
        Set(ByVal value As Integer)
            _Cycle_Time = value
        End Set
    End Property

    Private Current_Range As OutputRange
    Public Property Range() As Integer
        Get
            Return Current_Range
        End Get
        Set(ByVal value As Integer)

            ' An index at or beyond the item count is dropped and leaves both the selection and
            ' the stored range unchanged. With 4 items, 4 is ignored and 3 is accepted.
            If value < Analog_Range.Items.Count Then
                Analog_Range.SelectedIndex = value
                Current_Range = value
            End If

        End Set
    End Property

    Public Property Output_Mode() As Integer
        Get
            Return Current_Output_Mode
        End Get
        Set(ByVal value As Integer)
            Current_Output_Mode = value
            ' Passing True also moves Mode_Select to the entry whose code equals the new mode.
            Display_Output_Mode(True)

        End Set
    End Property

    ''' <summary>
    ''' Maps each mode label to its mode code and is bound to Mode_Select. Its enumeration order
    ''' gives the list positions that FindModeIndex returns.
    ''' </summary>
    Dim Mode_Options As New Dictionary(Of String, Integer) 'complete list
    '
    Private Sub Display_HW_Type(ByVal HW_Type As Integer)

        ' The output number sits above the shift and the type in the masked low bits; the shift
        ' and mask come from PlatinumSharedVariables.
        Dim Output_Number As Integer = HW_Type >> PlatinumSharedVariables.Output_Number_Shift
        Dim Output_Type As Integer = HW_Type And PlatinumSharedVariables.Output_Type_Mask

        'gray all stuff out
        Analog_Options.Enabled = False
        Digital_Options.Enabled = False
        On_Off_Options.Enabled = False
        Retransmission_Options.Enabled = False
        ' Clearing both flags means a type the Select does not list, such as NONE, leaves
        ' Display_Output_Mode no group to enable.
        Output_Is_Digital = False
        Output_Is_Analog = False

        Select Case (Output_Type)

            Case PlatinumSharedVariables.OUTPUT_TYPE_NONE
                Type_Display.Text = "    --"
            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SPST_RELAY
                Type_Display.Text = "SPST Relay " & Output_Number
                Output_Is_Digital = True
            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SSR
                Type_Display.Text = "SSR " & Output_Number
                Output_Is_Digital = True
            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SPDT_RELAY
                Type_Display.Text = "SPDT Relay " & Output_Number
                Output_Is_Digital = True
            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_DCPULSE
                Type_Display.Text = "DCPulse " & Output_Number
                Output_Is_Digital = True
            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_DCPULSE_ISOB
                Type_Display.Text = "Isolated DCPulse " & Output_Number
                Output_Is_Digital = True
            Case PlatinumSharedVariables.OUTPUT_TYPE_ANALOG
                Type_Display.Text = "Analog " & Output_Number
                Output_Is_Analog = True

                ' Only the two analog types enable the retransmission group at this stage.
                Retransmission_Options.Enabled = True

            Case PlatinumSharedVariables.OUTPUT_TYPE_ANALOG_ISOB
                Type_Display.Text = "Isolated Analog " & Output_Number
                Output_Is_Analog = True

                Retransmission_Options.Enabled = True

        End Select

        ' Receives the masked type, not the whole hardware word.
        SetModeOption(Output_Type)

    End Sub


    Private Sub SetModeOption([Type] As Integer)

        ' A type of 0 returns before clearing, so the previously bound list stays in place.
        If [Type] = 0 Then Exit Sub

        Mode_Options.Clear()

        ' The full list. The numbers are the mode codes that Current_Output_Mode holds and that
        ' Mode_Select.SelectedValue returns.
        Mode_Options.Add("OFF", 0)
        Mode_Options.Add("PID", 1)
        Mode_Options.Add("ON.OFF", 2)
        Mode_Options.Add("RETRANS", 3)
        Mode_Options.Add("ALARM 1", 4)
        Mode_Options.Add("ALARM 2", 5)
        Mode_Options.Add("RAMP ON (RE)", 6)
        Mode_Options.Add("SOAK ON (SE)", 7)
        Mode_Options.Add("PID 2", 8)
        Mode_Options.Add("SENSOR ERROR", 9)
        Mode_Options.Add("OPEN LOOP", 10)

        Select Case [Type]

            Case PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SPST_RELAY, PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SSR, PlatinumSharedVariables.OUTPUT_TYPE_DIGI_SPDT_RELAY, PlatinumSharedVariables.OUTPUT_TYPE_DIGI_DCPULSE, PlatinumSharedVariables.OUTPUT_TYPE_DIGI_DCPULSE_ISOB

                ' Digital outputs keep 10 of the 11 entries, losing only RETRANS.
                Mode_Options.Remove("RETRANS")

            Case PlatinumSharedVariables.OUTPUT_TYPE_ANALOG, PlatinumSharedVariables.OUTPUT_TYPE_ANALOG_ISOB

                ' Analog outputs keep OFF, PID, RETRANS and PID 2, so list index 2 carries code 3.
                ' A nonzero type listed in neither case keeps all 11 entries.
                Mode_Options.Remove("ON.OFF")
                Mode_Options.Remove("ALARM 1")
                Mode_Options.Remove("ALARM 2")
                Mode_Options.Remove("RAMP ON (RE)")
                Mode_Options.Remove("SOAK ON (SE)")
                Mode_Options.Remove("SENSOR ERROR")
                Mode_Options.Remove("OPEN LOOP")

        End Select

        Mode_Select.DisplayMember = "Key"
        Mode_Select.ValueMember = "Value"
        ' A new BindingSource over the dictionary shows each key as the item text and exposes its
        ' code as SelectedValue.
        Mode_Select.DataSource = New BindingSource(Mode_Options, Nothing)

    End Sub

    Private Function FindModeIndex() As Integer

        ' Walks the entries in order and returns the position whose code equals
        ' Current_Output_Mode. On the analog list, mode 8 gives index 3. With no match the last
        ' position is returned, or 0 if the list is empty, so mode 2 on the analog list also gives
        ' 3.
        Dim Index As Integer = 0
        For I As Integer = 0 To Mode_Options.Count - 1
            Index = I
            If Mode_Options(Mode_Options.Keys(I)) = Current_Output_Mode Then
                Return Index

            End If
        Next
        Return Index

    End Function

    Private Sub Display_Output_Mode(ByVal updateSelection As Boolean)

        ' Every group starts disabled, and each Case turns on only what its mode needs.
        Retransmission_Options.Enabled = False
        On_Off_Options.Enabled = False
        Digital_Options.Enabled = False
        Analog_Options.Enabled = False


        Select Case Current_Output_Mode

            ' Both PID modes enable exactly one parameter group, the one matching the output kind;
            ' an output with neither flag gets none.
            Case OutputModes.OUTPUT_MODE_PID, OutputModes.OUTPUT_MODE_MEASUREMENT_PID2

                If Output_Is_Analog = True Then

                    Analog_Options.Enabled = True

                ElseIf Output_Is_Digital = True Then
                    Digital_Options.Enabled = True

                End If

            ' On/off options are offered only for digital outputs.
            Case OutputModes.OUTPUT_MODE_ON_OFF

                If Output_Is_Digital = True Then

                    On_Off_Options.Enabled = True

                End If

            ' Retransmission needs an analog output and enables both the retransmission and the
            ' analog groups.
            Case OutputModes.OUTPUT_MODE_RETRANSMIT

                If Output_Is_Analog = True Then

                    Retransmission_Options.Enabled = True
                    Analog_Options.Enabled = True


                End If

            ' OFF leaves every group disabled.
            Case OutputModes.OUTPUT_MODE_OFF

        End Select

        ' The action radios apply only to the two PID modes and on/off, and Split only to the PID
        ' modes. For ON.OFF, the getters can still report Split if it was checked earlier.
        Action_Options.Enabled = Current_Output_Mode = OutputModes.OUTPUT_MODE_PID Or _
                                Current_Output_Mode = OutputModes.OUTPUT_MODE_MEASUREMENT_PID2 Or _
                                Current_Output_Mode = OutputModes.OUTPUT_MODE_ON_OFF

        Output_Action_Split.Enabled = Current_Output_Mode = OutputModes.OUTPUT_MODE_PID Or Current_Output_Mode = OutputModes.OUTPUT_MODE_MEASUREMENT_PID2

        ' The selection handler passes False so that this does not set SelectedIndex from inside
        ' Mode_Select's own change event.
        If updateSelection = True Then Mode_Select.SelectedIndex = FindModeIndex()

    End Sub

    Private Sub Output_Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mode_Select.SelectedIndexChanged

        ' Going through the Output_Mode setter already redraws the groups and reselects the entry
        ' found by FindModeIndex. The next call repeats the group update without touching the
        ' selection.
        Output_Mode = CInt(Mode_Select.SelectedValue)
        Display_Output_Mode(False)
        ' Marks unsent changes; the configuration is only sent when Update_Button is clicked.
        Update_Button.Visible = True

    End Sub


    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click

        ' Hands this control to Outputs so that its properties can be reloaded from there.
        Outputs.Refresh_Output_Configuration(Me)

    End Sub

    Private Sub Type_Display_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Type_Display.TextChanged

        ' Display_HW_Type rewrites this text, so a new hardware type can also reveal the Update
        ' button.
        Update_Button.Visible = True

    End Sub

    Private Sub Analog_Range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Analog_Range.SelectedIndexChanged

        ' Like the other change handlers below, this only reveals Update_Button. The Range setter
        ' changes this selection too, so loading a range can also reveal it.
        Update_Button.Visible = True

    End Sub

    Private Sub Reading_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reading_2.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_2.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Reading_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reading_1.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_1.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_Cycle_Time_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Cycle_Time.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_Deadband_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Deadband.ValueChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Setpoint_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setpoint_1.CheckedChanged

        ' Only Setpoint_1 is watched. When both setpoint radios share a container, choosing
        ' Setpoint_2 unchecks Setpoint_1 and still reaches this handler.
        Update_Button.Visible = True

    End Sub

    Private Sub Output_Action_Reverse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Action_Reverse.CheckedChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_Action_Direct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Action_Direct.CheckedChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Output_Action_Split_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Action_Split.CheckedChanged

        Update_Button.Visible = True

    End Sub

    Private Sub Value_Display_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Value_Display.TextChanged

        Update_Button.Visible = True

    End Sub


    Private Sub Range_Offset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Update_Button.Visible = True

    End Sub

    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click

        ' Hands this control to Outputs, which reads the edited values through the properties
        ' above.
        Outputs.Update_Output_Configuration(Me)

    End Sub


End Class

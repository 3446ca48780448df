' Shows one output's operating mode and hardware type as labels and holds that output's
' break-detection settings. The Output_Mode and Display_HW_Type setters only update the labels and
' which break controls are enabled. When the user edits the break checkbox, the deviation or the
' timeout, the control asks the hosting Miscellaneous form to refresh through
' Break_Update_Visible. The break checkbox is usable only in ON_OFF, PID and PIDB modes, and the
' deviation and timeout inputs only when the checkbox is also checked. Both the Output_Mode setter
' and the checkbox handler keep this rule.
Imports Peldenor.Sensor.Platinum
Public Class OutputBreak

    Public Property Base_Register() As Integer
    ''' <summary>
    ''' Backed directly by the checkbox, so setting it to a different value raises CheckedChanged
    ''' and, through it, the parent form refresh.
    ''' </summary>
    Public Property Break_Enabled() As Boolean
        Get
            Return Break_Enabled_Box.Checked
        End Get
        Set(ByVal value As Boolean)
            Break_Enabled_Box.Checked = value
        End Set
    End Property
    Dim Current_Output_Mode As OutputModes
    Dim Current_HW_Type As OutputTypes


    Public Property Output_Mode() As OutputModes
        Get
            Return Current_Output_Mode
        End Get
        Set(ByVal value As OutputModes)
            Current_Output_Mode = value
            ' A mode matching none of these cases leaves Mode_Display showing its previous text;
            ' PIDB is shown as PID_2.
            Select Case Current_Output_Mode
                Case OutputModes.OFF
                    Mode_Display.Text = "OFF"

                Case OutputModes.ALM1
                    Mode_Display.Text = "ALM1"

                Case OutputModes.ALM2
                    Mode_Display.Text = "ALM2"

                Case OutputModes.OPEN_LOOP
                    Mode_Display.Text = "OPEN_LOOP"

                Case OutputModes.RE_ON
                    Mode_Display.Text = "RE_ON"

                Case OutputModes.SE_ON
                    Mode_Display.Text = "SE_ON"

                Case OutputModes.RETRAN
                    Mode_Display.Text = "RETRAN"

                Case OutputModes.SENSOR_ERROR
                    Mode_Display.Text = "SENSOR_ERROR"

                Case OutputModes.ON_OFF
                    Mode_Display.Text = "ON_OFF"

                Case OutputModes.PID
                    Mode_Display.Text = "PID"

                Case OutputModes.PIDB
                    Mode_Display.Text = "PID_2"
            End Select
            ' Changing the checkbox's Enabled state does not raise CheckedChanged, so the
            ' deviation and timeout enabled states are recomputed here rather than left to that
            ' handler.
            Break_Enabled_Box.Enabled = (value = OutputModes.ON_OFF) Or _
                                       (value = OutputModes.PID) Or _
                                       (value = OutputModes.PIDB)
            Break_Deviation.Enabled = Break_Enabled_Box.Enabled And Break_Enabled_Box.Checked
            Break_Timeout.Enabled = Break_Enabled_Box.Enabled And Break_Enabled_Box.Checked
        End Set
    End Property
    Public Property Display_HW_Type() As OutputTypes
        Get
            Return Current_HW_Type
        End Get
        Set(ByVal value As OutputTypes)
            Dim temp As Integer
            Current_HW_Type = value
            ' The value packs two things: the bits above Output_Number_Shift give the output
            ' number appended to the label, and the bits kept by Output_Type_Mask give the
            ' hardware type matched below.
            temp = CInt(value) >> PlatinumSharedVariables.Output_Number_Shift
            ' A type matching no case leaves Type_Display unchanged, and Null shows dashes without
            ' the output number.
            Select Case CInt(value) And PlatinumSharedVariables.Output_Type_Mask
                Case OutputTypes.Null
                    Type_Display.Text = "    --"
                Case OutputTypes.STR
                    Type_Display.Text = "STR" & temp
                Case OutputTypes.SSR
                    Type_Display.Text = "SSR" & temp
                Case OutputTypes.DTR
                    Type_Display.Text = "DTR" & temp
                Case OutputTypes.DC
                    Type_Display.Text = "DC" & temp
                Case OutputTypes.AN
                    Type_Display.Text = "AN" & temp
                Case OutputTypes.IAN
                    Type_Display.Text = "IAN" & temp
                Case OutputTypes.IDC
                    Type_Display.Text = "IDC" & temp
                ' These types show their type name followed by the output number.
                Case OutputTypes.SSRD, OutputTypes.FDTR, OutputTypes.SSRS
                    Type_Display.Text = CType(CInt(value) And PlatinumSharedVariables.Output_Type_Mask, OutputTypes).ToString() & temp
            End Select

        End Set
    End Property

    Private Sub Break_Enabled_Box_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Break_Enabled_Box.CheckedChanged
        Break_Deviation.Enabled = Break_Enabled_Box.Enabled And Break_Enabled_Box.Checked
        Break_Timeout.Enabled = Break_Enabled_Box.Enabled And Break_Enabled_Box.Checked
        ' The cast expects the control to sit on a Miscellaneous form; the deviation and timeout
        ' handlers below depend on the same host.
        CType(Me.ParentForm, Miscellaneous).Break_Update_Visible()
    End Sub

    Private Sub Break_Deviation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Break_Deviation.ValueChanged
        CType(Me.ParentForm, Miscellaneous).Break_Update_Visible()
    End Sub

    Private Sub Break_Timeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Break_Timeout.ValueChanged
        CType(Me.ParentForm, Miscellaneous).Break_Update_Visible()
    End Sub
End Class

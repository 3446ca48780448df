' Lets the user pick a temperature calibration mode on the connected controller and send the
' calibration points that mode needs. On load the form reads the current mode from the device and
' selects the matching option button. A change of option goes through ProcessSelectionChanged,
' which writes the new mode to the device, reshapes the input fields for that mode and refreshes
' the gain and offset display. The Set buttons send the entered points for the active mode, and
' afterwards the gain and offset are read back from the device, so the display shows what the
' device now holds.
Imports Peldenor.App.Common

Public Class TCalForm

    Private Sub TCalForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim calType As UInt16
        ' The device value is compared against TCalType. A value outside 0 to 3 matches no case,
        ' so no option is selected and the form keeps its designer state.
        calType = DeviceProxy.ControllerInstance.ReadIntValue(CommandID.Cmd_TCAL_Type, 0)
        Select Case calType
            Case TCalType.TCAL_None
                rbtnNode.Select()
            Case TCalType.TCAL_1P
                rbtn1P.Select()
            Case TCalType.TCAL_2P
                rbtn2P.Select()
            Case TCalType.TCAL_IcePt
                rbtnIceP.Select()
        End Select
    End Sub

    ''' <summary>
    ''' The numbers are the mode codes exchanged through Cmd_TCAL_Type, both when reading on load
    ''' and when writing in SetTCalType.
    ''' </summary>
    Enum TCalType
        TCAL_None = 0
        TCAL_1P = 1
        TCAL_2P = 2
        TCAL_IcePt = 3
    End Enum

    Dim _tcalType As Integer
    Dim _lowSetValue As Single = Single.NaN
    Dim _highSetValue As Single = Single.NaN
    Dim _lowMeasure As Single = Single.NaN
    Dim _highMeasure As Single = Single.NaN

    ''' <summary>
    ''' CheckedChanged fires on both the button being cleared and the one being checked. The Checked
    ''' guard makes each switch run ProcessSelectionChanged only once, for the new mode.
    ''' </summary>
    Private Sub rbtnNode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtnNode.CheckedChanged
        If rbtnNode.Checked Then
            ProcessSelectionChanged()
        End If
    End Sub

    Private Sub rbtn1P_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtn1P.CheckedChanged
        If rbtn1P.Checked Then
            ProcessSelectionChanged()
        End If
    End Sub

    Private Sub rbtn2P_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtn2P.CheckedChanged
        If rbtn2P.Checked Then
            ProcessSelectionChanged()
        End If
    End Sub

    Private Sub rbtnIceP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtnIceP.CheckedChanged
        If rbtnIceP.Checked Then
            ProcessSelectionChanged()
        End If
    End Sub


    ''' <summary>
    ''' The mode takes effect on the device as soon as the option changes, not when a Set button is
    ''' clicked.
    ''' </summary>
    Private Sub SetTCalType(ByVal tcalType As UInt16)
        DeviceProxy.ControllerInstance.WriteIntValue(CommandID.Cmd_TCAL_Type, tcalType)
    End Sub

    Private Sub btnSetLow_Click(sender As System.Object, e As System.EventArgs) Handles btnSetLow.Click
        ' Entries that are empty or not numbers are not written to the device.
        If Not rbtnNode.Checked Then
            Dim lowValue As Single
            If rbtn1P.Checked Then
                ' TryParse follows the current culture, so the decimal separator the user must
                ' type depends on the machine's regional settings.
                If Single.TryParse(tbRLow.Text, lowValue) Then
                    DeviceProxy.ControllerInstance.WriteFloatValue(CommandID.Cmd_TCAL_VS_1, lowValue)
                    DeviceProxy.ControllerInstance.WriteFloatValue(CommandID.Cmd_TCAL_VS_1, lowValue)
                End If
            ElseIf rbtn2P.Checked Then

                If Single.TryParse(tbRLow.Text, lowValue) Then
                    DeviceProxy.ControllerInstance.WriteFloatValue(CommandID.Cmd_TCAL_VS_2P_Low, lowValue)
                End If

            ElseIf rbtnIceP.Checked Then
                ' Ice point sends a fixed 1 instead of parsing tbRLow, which holds the words "Ice
                ' Point" in this mode and is not a number.
                DeviceProxy.ControllerInstance.WriteIntValue(CommandID.Cmd_TCAL_VS_IcePt, 1)
            End If
        End If
        ' Runs even when nothing was written, so a click in any mode refreshes the display from
        ' the device.
        UpdateGainOffsetIndicator()
    End Sub

    Private Sub btnSetHigh_Click(sender As System.Object, e As System.EventArgs) Handles btnSetHigh.Click
        ' Only two-point mode has a high point. In one-point mode the button is also disabled by
        ' ProcessSelectionChanged.
        If Not rbtnNode.Checked AndAlso Not rbtn1P.Checked Then
            If rbtn2P.Checked Then
                Dim highValue As Single
                If Single.TryParse(tbRHigh.Text, highValue) Then
                    DeviceProxy.ControllerInstance.WriteFloatValue(CommandID.Cmd_TCAL_VS_2P_High, highValue)
                End If
            ElseIf rbtnIceP.Checked Then
                'Nothing
            End If
        End If
        UpdateGainOffsetIndicator()
    End Sub

    ''' <summary>
    ''' Each branch clears or relabels the entry boxes, so values typed for one mode are not carried
    ''' into another.
    ''' </summary>
    Private Sub ProcessSelectionChanged()
        If rbtnNode.Checked Then
            gbSettings.Enabled = False
            SetTCalType(TCalType.TCAL_None)
            tbRLow.Text = ""
            lbInfo.Text = "User Calibration is disabled"
        ElseIf rbtn1P.Checked Then
            gbSettings.Enabled = True
            lbRLow.Text = "Offset"
            tbRLow.Text = ""
            tbRLow.Enabled = True
            tbRHigh.Enabled = False
            btnSetHigh.Enabled = False
            SetTCalType(TCalType.TCAL_1P)
            tbRLow.Text = ""
            lbInfo.Text = "Input offset value"
        ElseIf rbtn2P.Checked Then
            gbSettings.Enabled = True
            lbRLow.Text = "Low"
            tbRLow.Text = ""
            tbRLow.Enabled = True
            tbRHigh.Text = ""
            tbRHigh.Enabled = True
            btnSetHigh.Enabled = True
            lbInfo.Text = "Set Low and High points for 2 point cal."
            SetTCalType(TCalType.TCAL_2P)
        ElseIf rbtnIceP.Checked Then
            gbSettings.Enabled = True
            SetTCalType(TCalType.TCAL_IcePt)
            btnSetLow.Enabled = True
            ' The low box shows a label here instead of a number, and it is disabled so it cannot
            ' be edited. btnSetLow_Click does not parse it in this mode.
            tbRLow.Text = "Ice Point"
            tbRLow.Enabled = False
            tbRHigh.Text = ""
            tbRHigh.Enabled = False
            btnSetHigh.Enabled = False
            btnSetHigh.Enabled = False
            lbInfo.Text = "Click Set to perform Ice Point cal."
        End If
        UpdateGainOffsetIndicator()
        Me.Refresh()
    End Sub

    Private Sub UpdateGainOffsetIndicator()
        If rbtnNode.Checked Then
            tbOffset.Text = ""
            tbGain.Text = ""
        ElseIf rbtn1P.Checked Then
            Dim offset As Single
            ' In one-point mode only the offset is read from the device. The gain is shown as a
            ' fixed 1.
            offset = DeviceProxy.ControllerInstance.ReadFloatValue(CommandID.Cmd_TCAL_Offset_1P, 0)
            tbOffset.Text = offset.ToString()
            tbGain.Text = "1"
        ElseIf rbtn2P.Checked Then
            Dim gain As Single
            Dim offset As Single
            offset = DeviceProxy.ControllerInstance.ReadFloatValue(CommandID.Cmd_TCAL_Offset_2P, 0)
            gain = DeviceProxy.ControllerInstance.ReadFloatValue(CommandID.Cmd_TCAL_Gain_2P, 0)
            tbOffset.Text = offset.ToString()
            tbGain.Text = gain.ToString()
        ElseIf rbtnIceP.Checked Then
            Dim offset As Single
            offset = DeviceProxy.ControllerInstance.ReadFloatValue(CommandID.Cmd_TCAL_Offset_IcePt, 0)
            tbOffset.Text = offset.ToString()
            ' Ice point calibration only reads back an offset, so the gain is shown as not
            ' applicable instead of being read.
            tbGain.Text = "N/A"
        End If
    End Sub


End Class

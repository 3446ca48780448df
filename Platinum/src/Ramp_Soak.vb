' Mirrors a controller's ramp/soak settings in a form and writes edits back through
' DeviceProxy.ControllerInstance, using numbered integer, long and float registers.
' Refresh_Configuration reads the profile-wide registers into the controls, then fills each of the
' eight SegmentControls by writing a segment index to register 611 before reading that segment's
' registers. Update_Configuration and Update_Segment send values back the same way. Edit handlers
' only reveal Update_Button or Load_Profile_Button, so nothing reaches the device until a button
' is clicked. The Load handler must fill Segments before its first refresh, because segment
' refreshes index that array.
Imports Peldenor.App.Common
Imports Peldenor.Sensor
Imports Peldenor.Sensor.CommLib

Public Class Ramp_Soak
    '--------------------------------------------------------------------------------------------
    '                                 Declarations
    '--------------------------------------------------------------------------------------------
    Public StartProfile_Value As UInteger
    Public CurrentProfile_Value As UInteger
    ''' <summary>
    ''' Slots 0 to 7 hold the eight segment controls; slot 8 is never assigned, and every loop here
    ''' stops at 7.
    ''' </summary>
    Private Segments(8) As SegmentControl
    ''' <summary>
    ''' Set by Ramp_Soak_Load as well as by Initialize_Ramp_Soak, so after the form has loaded
    ''' Initialize_Ramp_Soak does nothing.
    ''' </summary>
    Private Segments_Set As Boolean = False
    '--------------------------------------------------------------------------------------------
    '                                 Implementation
    '--------------------------------------------------------------------------------------------
    Public Sub Initialize_Ramp_Soak()
        If (Segments_Set = False) Then
            Segments(0) = Segment_0
            Segment_0.Segment_Box.Text = "Segment 1"
            Segments(1) = Segment_1
            Segment_1.Segment_Box.Text = "Segment 2"
            Segments(2) = Segment_2
            Segment_2.Segment_Box.Text = "Segment 3"
            Segments(3) = Segment_3
            Segment_3.Segment_Box.Text = "Segment 4"
            Segments(4) = Segment_4
            Segment_4.Segment_Box.Text = "Segment 5"
            Segments(5) = Segment_5
            Segment_5.Segment_Box.Text = "Segment 6"
            Segments(6) = Segment_6
            Segment_6.Segment_Box.Text = "Segment 7"
            Segments(7) = Segment_7
            Segment_7.Segment_Box.Text = "Segment 8"
            Segments_Set = True
        End If
    End Sub
    ''' <summary>
    ''' Always returns True if no call throws. Setting controls here can raise their change
    ''' handlers, which show the buttons again; hiding both buttons at the end makes the screen read
    ''' as unmodified.
    ''' </summary>
    Public Function Refresh_Configuration() As Boolean
        Dim cnt As Integer
        Refresh_Configuration = False
        Ramp_Soak_Control.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(608, 0))
        StartProfile_Value = DeviceProxy.ControllerInstance.ReadIntValue(609, 0)
        StartProfile.SetValue(StartProfile_Value.ToString)           '!!! NUD
        ' Setting EndAction can make its handler draw the link label from LinkSegment's old value;
        ' the Display_Link_To_Label call below redraws it once the link and profile values are
        ' known.
        TrackingMode.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(615, 0))

        SegmentsPerProfile.SetValue(DeviceProxy.ControllerInstance.ReadIntValue(612, 0).ToString)        '!!! NUD
        EndAction.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(613, 0))
        Dim LinkToValue As UInteger = DeviceProxy.ControllerInstance.ReadIntValue(614, 0)
        LinkSegment.SetValue(LinkToValue.ToString)                   '!!! NUD
        CurrentProfile_Value = DeviceProxy.ControllerInstance.ReadIntValue(610, 0)
        Display_Link_To_Label(CInt(LinkToValue), CInt(StartProfile_Value), CInt(CurrentProfile_Value))
        ProfileSelect.SetValue(CurrentProfile_Value.ToString)         '!!! NUD
        '-------------------------------------------------------------------
        '  Insert a little delay to all the device to update the Segment
        '  Data.
        '-------------------------------------------------------------------
        Dim TempCount As Integer = 0
        ' Counts up by two from 0 and stops once past 100000, so it runs 50001 times; how long
        ' that takes depends on the processor.
        Do
            TempCount += 1
            TempCount += 1
        Loop While TempCount <= 100000
        ' Refreshes segments strictly one at a time, because each one rewrites the shared index in
        ' register 611.
        For cnt = 0 To 7
            Call Refresh_Segment(Segments(cnt))
        Next
        Update_Button.Visible = False
        Load_Profile_Button.Visible = False
        Refresh_Configuration = True
    End Function
    ''' <summary>
    ''' The control's Tag plus one gives a 1-based index, which is written to 611 before any read.
    ''' The reads of 616, 617, 618, 620 and 622 that follow rely on that index already being in
    ''' place.
    ''' </summary>
    Private Sub Refresh_Segment(ByRef segCtrl As SegmentControl)
        Dim index As UShort = CUShort(segCtrl.Tag + 1)
        DeviceProxy.ControllerInstance.WriteIntValue(611, index)
        ' Any nonzero value counts as enabled; Update_Segment writes back only 1 or 0.
        segCtrl.RampFlagEnabled.Checked = DeviceProxy.ControllerInstance.ReadIntValue(616, 0) <> 0
        segCtrl.SoakFlagEnabled.Checked = DeviceProxy.ControllerInstance.ReadIntValue(617, 0) <> 0
        segCtrl.Ramp_Time_Value = CInt(DeviceProxy.ControllerInstance.ReadLongValue(620, 0))
        segCtrl.Soak_Time_Value = CInt(DeviceProxy.ControllerInstance.ReadLongValue(622, 0))
        segCtrl.Setpoint.Value = CDec(DeviceProxy.ControllerInstance.ReadFloatValue(618, 0))
        segCtrl.Update_Button.Visible = False
    End Sub
    ''' <summary>
    ''' Uses the same index-then-registers order as Refresh_Segment. The result is True once all
    ''' five writes have been issued, and nothing is read back to check them.
    ''' </summary>
    Public Function Update_Segment(ByRef segCtrl As SegmentControl) As Boolean
        Update_Segment = False
        Dim index As UShort = CUShort(segCtrl.Tag + 1)
        DeviceProxy.ControllerInstance.WriteIntValue(611, index)
        Dim nVal As UInteger
        If segCtrl.RampFlagEnabled.Checked Then
            nVal = 1
        Else
            nVal = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(616, CUShort(nVal))

        If segCtrl.SoakFlagEnabled.Checked Then
            nVal = 1
        Else
            nVal = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(617, CUShort(nVal))

        ' CUInt throws on a negative time, and that happens before anything is written to 620.
        nVal = CUInt(segCtrl.Ramp_Time_Value)
        DeviceProxy.ControllerInstance.WriteLongValue(620, nVal)

        nVal = CUInt(segCtrl.Soak_Time_Value)
        DeviceProxy.ControllerInstance.WriteLongValue(622, nVal)

        Dim val As Single = CSng(segCtrl.Setpoint.Value)
        DeviceProxy.ControllerInstance.WriteFloatValue(618, val)

        segCtrl.Update_Button.Visible = False
        Update_Segment = True
    End Function
    ''' <summary>
    ''' Turns milliseconds into a decimal shaped like M.SS. For example, 125000 ms gives 125 s, so 5
    ''' seconds and 2 minutes, which returns 2.05. Partial seconds are truncated, and whole hours
    ''' are dropped by the Mod 60: 3725000 ms also returns 2.05.
    ''' </summary>
    Public Function Decode_Time(ByVal Time_Value As Integer) As Decimal
        Dim Minutes, Seconds As Integer

        Time_Value = Time_Value \ 1000    'Convert time base to seconds

        Seconds = Time_Value Mod 60       'Calculate number of seconds
        Time_Value = Time_Value \ 60      'Divide by 60 to get minutes
        Minutes = Time_Value Mod 60       'Calculate number of minutes
        Decode_Time = CDec(((Minutes * 100) + Seconds) / 100)
    End Function
    ''' <summary>
    ''' Inverse of Decode_Time. For example, 2.05 gives 205, so 2 minutes and 5 seconds, which is
    ''' 125 s or 125000 ms. CInt rounds to the nearest hundredth first.
    ''' </summary>
    Public Function Encode_Time(ByVal Time_Value As Decimal) As Integer
        Dim Seconds, Minutes As Integer
        Dim Minutes_Temp As Integer

        Minutes_Temp = CInt(Time_Value * 100)    'Shift Decimal point 2 right
        ' A seconds part above 60 is carried into the minutes. For example, 2.75 gives 275, plus
        ' 40 is 315, so 3 minutes and 15 seconds, or 195 s, the same total as 2 minutes 75
        ' seconds. A seconds part of exactly 60 is not adjusted, so 2.60 gives 180 s.
        If ((Minutes_Temp Mod 100) > 60) Then
            Minutes_Temp += 40
        End If
        Minutes = Minutes_Temp \ 100    'Isolate Minutes value (upper two digits)
        Seconds = Minutes_Temp Mod 100        'Isolate Seconds value (lower two digits)
        Encode_Time = ((Minutes * 60) + Seconds) * 1000
    End Function
    ''' <summary>
    ''' The parameters shadow the fields of the same names; callers pass the fields in.
    ''' </summary>
    Private Sub Display_Link_To_Label(ByVal Link As Integer, ByVal StartProfile_Value As Integer, ByVal CurrentProfile_Value As Integer)
        'If EndAction = "LINK" Then display link to constraints below otherwise "No Linking"
        If EndAction.SelectedIndex = 2 Then   'LINK - Link screen fields active
            LinkSegment.Enabled = True
            ' For example, with StartProfile_Value 3, a Link of 0 shows "Link to Start Profile
            ' (3)"; a Link of 100 shows the current profile number; any other value, such as 7,
            ' shows "Link to Profile 7".
            Select Case Link
                Case 0    'Link To Start Profile
                    LinkToLabel.Text = "Link to Start Profile (" & CStr(StartProfile_Value) & ")"
                Case 100  'Link To Self (Current Profile)
                    LinkToLabel.Text = "Link to Self (" & CStr(CurrentProfile_Value) & ")"
                Case Else 'Link to Specified ProfileSelect
                    LinkToLabel.Text = "Link to Profile " & CStr(Link)
            End Select
        Else                          'Not Link - Link screen fields hidden
            LinkToLabel.Text = "No Linking"
            LinkSegment.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the six profile-wide registers in the same pairing of register and control that
    ''' Refresh_Configuration reads. CUShort throws on values above 65535. Segment data is not sent
    ''' here; it goes through Update_Segment.
    ''' </summary>
    Public Function Update_Configuration() As Boolean
        Update_Configuration = False
        Dim TempInt As UInteger
        TempInt = CUInt(Ramp_Soak_Control.SelectedIndex)
        DeviceProxy.ControllerInstance.WriteIntValue(608, CUShort(TempInt))
        TempInt = CUInt(StartProfile.Value)
        DeviceProxy.ControllerInstance.WriteIntValue(609, CUShort(TempInt))
        TempInt = CUInt(TrackingMode.SelectedIndex)
        DeviceProxy.ControllerInstance.WriteIntValue(615, CUShort(TempInt))
        TempInt = CUInt(SegmentsPerProfile.Value)
        DeviceProxy.ControllerInstance.WriteIntValue(612, CUShort(TempInt))
        TempInt = CUInt(EndAction.SelectedIndex)
        DeviceProxy.ControllerInstance.WriteIntValue(613, CUShort(TempInt))
        TempInt = CUInt(LinkSegment.Value)
        DeviceProxy.ControllerInstance.WriteIntValue(614, CUShort(TempInt))
        Update_Button.Visible = False
        Update_Configuration = True
    End Function
    '--------------------------------------------------------------------------------------------
    '                            Control Event Handling
    '--------------------------------------------------------------------------------------------
    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        Call Update_Configuration()
    End Sub
    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        Call Refresh_Configuration()
    End Sub
    Private Sub Ramp_Soak_Control_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ramp_Soak_Control.SelectedIndexChanged
        Update_Button.Visible = True
    End Sub
    Private Sub ProfileSelect_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfileSelect.ValueChanged
        Load_Profile_Button.Visible = True
    End Sub
    Private Sub TrackingMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackingMode.SelectedIndexChanged
        Update_Button.Visible = True
    End Sub
    Private Sub SegmentsPerProfile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SegmentsPerProfile.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub EndAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndAction.SelectedIndexChanged
        Update_Button.Visible = True
        ' Redrawn here because index 2 is what enables LinkSegment and switches the label away
        ' from "No Linking".
        Display_Link_To_Label(CInt(LinkSegment.Value), CInt(StartProfile_Value), CInt(CurrentProfile_Value))
    End Sub
    Private Sub StartProfile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartProfile.ValueChanged
        Update_Button.Visible = True
    End Sub
    Private Sub LinkSegment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkSegment.ValueChanged
        Update_Button.Visible = True
        Display_Link_To_Label(CInt(LinkSegment.Value), CInt(StartProfile_Value), CInt(CurrentProfile_Value))
    End Sub
    ''' <summary>
    ''' Repeats Initialize_Ramp_Soak's wiring and then sets Segments_Set, so this must run before
    ''' Refresh_Configuration indexes Segments.
    ''' </summary>
    Private Sub Ramp_Soak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Segments(0) = Segment_0
        Segment_0.Segment_Box.Text = "Segment 1"
        Segments(1) = Segment_1
        Segment_1.Segment_Box.Text = "Segment 2"
        Segments(2) = Segment_2
        Segment_2.Segment_Box.Text = "Segment 3"
        Segments(3) = Segment_3
        Segment_3.Segment_Box.Text = "Segment 4"
        Segments(4) = Segment_4
        Segment_4.Segment_Box.Text = "Segment 5"
        Segments(5) = Segment_5
        Segment_5.Segment_Box.Text = "Segment 6"
        Segments(6) = Segment_6
        Segment_6.Segment_Box.Text = "Segment 7"
        Segments(7) = Segment_7
        Segment_7.Segment_Box.Text = "Segment 8"
        Segments_Set = True
        Refresh_Configuration()
    End Sub
    Private Sub Load_Profile_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_Profile_Button.Click
        ' Hidden first, so after a Cancel the button stays hidden until ProfileSelect changes
        ' again.
        Load_Profile_Button.Visible = False
        ' A reading of 6 from register 576 asks the user to confirm first, and Cancel leaves the
        ' device untouched. Whatever is read there, 1 is still written to 576 below before the
        ' profile number goes to 610.
        If DeviceProxy.ControllerInstance.ReadIntValue(576, 0) = 6 Then
            Dim rslt As MsgBoxResult = MsgBox("System must be in IDLE to change profiles" & Chr(13) & Chr(10) & "Change System state ?", MsgBoxStyle.OkCancel)
            If rslt = MsgBoxResult.Cancel Then
                Return
            End If
            DeviceProxy.ControllerInstance.WriteIntValue(576, CUShort(1))
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(576, CUShort(1))   'idle
        DeviceProxy.ControllerInstance.WriteIntValue(610, CUShort(ProfileSelect.Value))
        '-------------------------------------------------------------------
        '  Insert a little delay to all the device to update the Segment
        '  Data.
        '-------------------------------------------------------------------
        Dim TempCount As Integer = 0
        Do
            TempCount += 1
            TempCount += 1
        Loop While TempCount <= 100000

        ' Reloads everything, so the controls show the newly selected profile, and both buttons
        ' are hidden again.
        Call Refresh_Configuration()
    End Sub
End Class

Imports System.Threading
Imports DeviceStandIn

''' <summary>
''' The setup screens as a user runs them: Form1's Configure menu opens each one (its default
''' instance), it shows what the device holds, edits are written with its own buttons, and opening it
''' again shows them. Online against the device stand-in over Modbus TCP, or offline.
''' </summary>
Public Class SetupScreensTests
    Implements IDisposable

    ''' <summary>
    ''' This stays Nothing in offline tests, which is why Dispose checks it before disposing.
    ''' </summary>
    Private Device As TcpServer
    Private Main As Platinum.Form1
    ''' <summary>
    ''' It is created with the class, so message boxes and file dialogs from the very first click
    ''' are answered and their texts are recorded in Messages.
    ''' </summary>
    Private ReadOnly Modal As New ModalDriver

    Private Shared ReadOnly Property Dev As Peldenor.Sensor.Platinum.PlatinumController
        Get
            Return DeviceProxy.ControllerInstance
        End Get
    End Property

    ''' <summary>
    ''' The link or offline mode has to be in place before Main.Show, since the main form reads the
    ''' device as it loads.
    ''' </summary>
    Private Sub Start(online As Boolean)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        If online Then
            Device = New TcpServer()
            Device.Start(0)
            DeviceProxy.Init(New Peldenor.Sensor.CommLib.TCPCommParams With {.DeviceAddress = "127.0.0.1", .Port = Device.Port}, Peldenor.Sensor.ProtocolType.ModbusTCP)
        Else
            DeviceProxy.OfflineMode = True
        End If
        Main = Global.Platinum.My.MyProject.Forms.Form1
        Main.Show()
        Settle()
    End Sub

    ''' <summary>
    ''' Pumps messages five times, 20 ms apart, so handlers queued by clicks, focus changes and
    ''' value changes have run before the next assertion.
    ''' </summary>
    Private Shared Sub Settle()
        For i = 1 To 5
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>Clicks the menu entry and returns the screen it opened.</summary>
    Private Shared Function Open(Of T As Form)(menu As ToolStripMenuItem) As T
        ' Single fails if the entry opened no screen of that type or more than one, so each use
        ' also checks that the menu opens exactly one.
        menu.PerformClick()
        Settle()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Function Reopen(Of T As Form)(screen As T, menu As ToolStripMenuItem) As T
        ' The closed screen is given time to leave OpenForms before Open looks for the new one;
        ' otherwise Single could find the old form or two of them.
        screen.Close()
        Settle()
        Return Open(Of T)(menu)
    End Function

    Private Shared Sub Click(button As Button)
        button.PerformClick()
        Settle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Modal.Dispose()
        DeviceProxy.Close()
        DeviceProxy.OfflineMode = False
        If Device IsNot Nothing Then Device.Dispose()
    End Sub

    <Fact>
    Public Sub Alarms_Online()
        Start(True)
        Dev.WriteIntValue(&H501, 2US)
        Dev.WriteFloatValue(&H50A, 90.0F)
        Dim screen = Open(Of Platinum.Alarms)(Main.Alarms_Menu)
        Assert.Equal("BELOW", screen.Alarm_1.Type_Select.Text)
        Assert.Equal(90D, screen.Alarm_1.Alarm_Absolute_High_Display.Value)
        ' The panel holds its Update and Refresh buttons.
        Assert.True(screen.Alarm_1.Alarm_Info.Bottom <= screen.Alarm_1.Height)

        ' The list index matches the stored type. The value 2 shows as BELOW, and index 3 is
        ' written as 3 and reappears as HI_LOW after reopening.
        screen.Alarm_1.Type_Select.SelectedIndex = 3
        screen.Alarm_1.AmberColor.Checked = True
        screen.Alarm_1.Alarm_Absolute_High_Display.Value = 95.5D
        Click(screen.Alarm_1.Update_Button)
        Assert.Equal(3US, Device.Bank.Get(&H501))
        Assert.Equal(3US, Device.Bank.Get(&H503))

        screen = Reopen(screen, Main.Alarms_Menu)
        Assert.Equal("HI_LOW", screen.Alarm_1.Type_Select.Text)
        Assert.True(screen.Alarm_1.AmberColor.Checked)
        Assert.Equal(95.5D, screen.Alarm_1.Alarm_Absolute_High_Display.Value)
    End Sub

    <Fact>
    Public Sub Annunciators_Online_SixDigitDisplay()
        Start(True)
        Device.Bank.Set(&H1002, &H20US)      ' DEVICE_CONFIG bit 21: six-digit display
        Device.Bank.Set(1024, &H1002US)      ' output 1: SSR
        Device.Bank.Set(1517, 5US)           ' annunciator 4 follows output 3, which is not fitted
        Dim screen = Open(Of Platinum.Annunciators)(Main.Annunciators_Menu)
        Assert.True(screen.rbtn6.Enabled)

        screen.rbtn6.Checked = True
        ' GetIndexByValue turns a stored value into a list index, so the value written is 3 and
        ' not whatever position 3 holds in the list.
        screen.annunciatorCtrl.Mode_Select.SelectedIndex = screen.annunciatorCtrl.GetIndexByValue(3)
        Click(screen.annunciatorCtrl.Update_Button)
        screen.rbtn2.Checked = True
        screen.annunciatorCtrl.Mode_Select.SelectedIndex = screen.annunciatorCtrl.GetIndexByValue(12)
        Click(screen.annunciatorCtrl.Update_Button)
        ' The annunciators are spaced four registers apart: 2 is at 1509, 4 at 1517 and 6 at 1525.
        Assert.Equal(3US, Device.Bank.Get(1525))
        Assert.Equal(12US, Device.Bank.Get(1509))

        screen = Reopen(screen, Main.Annunciators_Menu)
        screen.rbtn6.Checked = True
        Assert.Equal("SSR 1", screen.annunciatorCtrl.Mode_Select.Text)
        ' Annunciator 4 holds 5, which its list doesn't offer, so selecting it raises the message
        ' and shows disabled.
        screen.rbtn4.Checked = True
        Settle()
        Assert.Equal("Selected option doesn't match available options, please update option", Modal.Messages.Single())
        Assert.Equal("disabled", screen.annunciatorCtrl.Mode_Select.Text)
    End Sub

    <Fact>
    Public Sub Outputs_Online()
        Start(True)
        Device.Bank.Set(1024, &H1002US)      ' output 1: SSR, PID, reverse
        Device.Bank.Set(1025, 1US)
        Device.Bank.Set(1088, &H3010US)      ' output 3: analog, retransmission
        Device.Bank.Set(1089, 3US)
        Dim screen = Open(Of Platinum.Outputs)(Main.Outputs_Menu)
        Assert.Equal("PID", screen.OutputControl1.Mode_Select.Text)
        Assert.Equal("Analog 3", screen.OutputControl3.Type_Display.Text)

        screen.OutputControl1.Output_Cycle_Time.Value = 4.5D
        screen.OutputControl1.Output_Action_Direct.Checked = True
        Click(screen.OutputControl1.Update_Button)
        ' PID loop 1 runs reverse (673 = 0), so a direct PID output is refused, after the write.
        Assert.Equal("Invalid Output action selected for this PID mode.", Modal.Messages.Single())
        Assert.Equal(1US, Device.Bank.Get(1026))
        screen.OutputControl3.Analog_Range.SelectedIndex = 3
        screen.OutputControl3.Reading_2.Value = 200D
        Click(screen.OutputControl3.Update_Button)
        ' Index 3 of the range list is stored as 3 and comes back as 4 - 20.
        Assert.Equal(3US, Device.Bank.Get(1096))
        ' Read through Dev because the float spans two registers, 1102 and 1103.
        Assert.Equal(200.0F, Dev.ReadFloatValue(1102))

        screen = Reopen(screen, Main.Outputs_Menu)
        Assert.Equal(4.5D, screen.OutputControl1.Output_Cycle_Time.Value)
        Assert.True(screen.OutputControl1.Output_Action_Direct.Checked)
        Assert.Equal("4 - 20", screen.OutputControl3.Analog_Range.Text)
        Assert.Equal(200D, screen.OutputControl3.Reading_2.Value)
    End Sub

    <Fact>
    Public Sub PID_Offline_TuneClearAndWarnings()
        Start(False)
        Dim screen = Open(Of Platinum.PID)(Main.PID_Menu)
        Dim loop1 = screen.PidControl1
        loop1.Proportional_Gain_Display.Value = 12.25D
        loop1.Maximum_Display.Value = 90D
        Click(loop1.Update_Button)
        ' The warning comes up, yet the gain is still written, as the next assertion shows.
        Assert.Equal("No PID output is found. Please configure an output to PID.", Modal.Messages.Single())
        Assert.Equal(12.25F, Dev.ReadFloatValue(&H2A4))

        ' The tuning button toggles: the first click writes 1 to 579 and relabels the button Stop
        ' Tuning, and the second writes 2.
        Click(loop1.PID_1_AutoTune_Button)
        Assert.Equal("Stop Tuning", loop1.PID_1_AutoTune_Button.Text)
        Assert.Equal(1US, Dev.ReadIntValue(579))
        Click(loop1.PID_1_AutoTune_Button)
        Assert.Equal(2US, Dev.ReadIntValue(579))
        Click(loop1.Button1)
        ' The register is &H2A0 + 26, which is 698.
        Assert.Equal(1US, Dev.ReadIntValue(&H2A0 + 26))

        ' A negative deadband is refused with a message and set back to 0. Last is used because
        ' the earlier warning is still in Messages.
        loop1.Deadband.Value = -1D
        Settle()
        Assert.Equal("Overlap Band is only valid with Reverse/Direct Action", Modal.Messages.Last())
        Assert.Equal(0D, loop1.Deadband.Value)

        screen = Reopen(screen, Main.PID_Menu)
        Assert.Equal(12.25D, screen.PidControl1.Proportional_Gain_Display.Value)
        Assert.Equal(90D, screen.PidControl1.Maximum_Display.Value)
    End Sub

    <Fact>
    Public Sub RampSoak_Offline_SegmentAndLoadProfile()
        Start(False)
        Dim screen = Open(Of Platinum.Ramp_Soak)(Main.Ramp_Soak_Menu)
        screen.Ramp_Soak_Control.SelectedIndex = 3
        screen.StartProfile.Value = 7D
        Click(screen.Update_Button)
        Assert.Equal(3US, Dev.ReadIntValue(608))
        Assert.Equal(7US, Dev.ReadIntValue(609))

        Dim segment = screen.Segment_1
        segment.Ramp_Time_Display.Focus()
        ' The ramp time is checked when focus leaves the box, so each entry sets Text between two
        ' Focus calls. 5:30 becomes 00:05:30 and is written to 620 as 330 seconds in milliseconds,
        ' 330000.
        segment.Ramp_Time_Display.Text = "5:30"
        segment.Setpoint.Focus()
        segment.Setpoint.Value = 175.5D
        Settle()
        Assert.Equal("00:05:30", segment.Ramp_Time_Display.Text)
        Click(segment.Update_Button)
        Assert.Equal(2US, Dev.ReadIntValue(611))
        Assert.Equal(330000UI, Dev.ReadLongValue(620))
        Assert.Equal(175.5F, Dev.ReadFloatValue(618))

        segment.Ramp_Time_Display.Focus()
        segment.Ramp_Time_Display.Text = "abc"
        segment.Setpoint.Focus()
        Settle()
        ' Single also shows that the valid entry before it raised no message.
        Assert.Equal("Invalid time format (MM:HH:SS) - abc", Modal.Messages.Single())
        segment.Ramp_Time_Display.Focus()
        ' A value with four parts gives no text back, and the box keeps its last good time of
        ' 00:05:30.
        segment.Ramp_Time_Display.Text = "1:2:3:4"
        segment.Setpoint.Focus()
        Settle()
        Assert.Equal("00:05:30", segment.Ramp_Time_Display.Text)

        Dev.WriteIntValue(576, 6US)          ' running: the screen asks before it idles the device
        screen.ProfileSelect.Value = 8D
        Click(screen.Load_Profile_Button)
        Assert.StartsWith("System must be in IDLE", Modal.Messages.Last())
        ' After the prompt the device is idle, with 576 at 1, and the chosen profile 8 has been
        ' written to 610.
        Assert.Equal(1US, Dev.ReadIntValue(576))
        Assert.Equal(8US, Dev.ReadIntValue(610))

        Dev.WriteIntValue(613, 2US)          ' end action LINK, to itself
        Dev.WriteIntValue(614, 100US)
        screen = Reopen(screen, Main.Ramp_Soak_Menu)
        ' The control index 3 saved earlier reads back as D.IN ENABLED.
        Assert.Equal("D.IN ENABLED", screen.Ramp_Soak_Control.Text)
        Assert.Equal("00:05:30", screen.Segment_1.Ramp_Time_Display.Text)
        ' With 614 at 100 the label names the loaded profile 8 as itself. Once 614 is 3, Refresh
        ' shows a link to profile 3.
        Assert.Equal("Link to Self (8)", screen.LinkToLabel.Text)
        Dev.WriteIntValue(614, 3US)
        Click(screen.Refresh_Button)
        Assert.Equal("Link to Profile 3", screen.LinkToLabel.Text)
    End Sub

    <Fact>
    Public Sub Miscellaneous_Online()
        Start(True)
        Device.Bank.Set(1024, &H1002US)      ' output 1: SSR in PID, so its loop break can be set
        Device.Bank.Set(1025, 1US)
        Device.Bank.Set(717, 1US)            ' output error lamp
        Dim screen = Open(Of Platinum.Miscellaneous)(Main.Miscellaneous_Menu)
        Assert.Equal(System.Drawing.Color.Red, screen.Output_Error_State.BackColor)
        Assert.Equal(System.Drawing.Color.White, screen.Sensor_Error_State.BackColor)
        ' Only output 1 was set up, and the loop break for output 2 stays disabled.
        Assert.False(screen.OutputBreak2.Break_Enabled_Box.Enabled)

        screen.Decimal_Point_Select.SelectedIndex = 1
        screen.Brightness_Select.SelectedIndex = 0
        Click(screen.Display_Update_Button)
        screen.Excitation_Select.SelectedIndex = 4
        Click(screen.Excitation_Update_Button)
        screen.Setpoint_Limit_High.Value = 750D
        screen.OutputBreak1.Break_Enabled = True
        screen.OutputBreak1.Break_Timeout.Value = 30D
        Click(screen.Safety_Update_Button)
        ' These three updates are checked together: index 1 for the decimal point is stored in 584
        ' and reads back as FF.FF, and excitation index 4 is stored in 1472 and reads back as 24.
        Assert.Equal(1US, Device.Bank.Get(584))
        Assert.Equal(4US, Device.Bank.Get(1472))
        Assert.Equal(750.0F, Dev.ReadFloatValue(708))
        Assert.Equal(30.0F, Dev.ReadFloatValue(1047))

        screen = Reopen(screen, Main.Miscellaneous_Menu)
        Assert.Equal("FF.FF", screen.Decimal_Point_Select.Text)
        Assert.Equal("LOW", screen.Brightness_Select.Text)
        Assert.Equal("24", screen.Excitation_Select.Text)
        Assert.Equal(750D, screen.Setpoint_Limit_High.Value)
        Assert.True(screen.OutputBreak1.Break_Enabled)
        Assert.Equal(30D, screen.OutputBreak1.Break_Timeout.Value)
    End Sub

    <Fact>
    Public Sub AuxInputTareCalibrationLinearization_Offline()
        Start(False)
        Dim aux = Open(Of Platinum.AuxInput)(Main.AuxInput_Menu)
        aux.Scale_Reading_2.Value = 150D
        aux.Scale_Input_1.Value = 3.5D
        Click(aux.Update_Button)
        Assert.Equal(150.0F, Dev.ReadFloatValue(&H3DC))
        aux = Reopen(aux, Main.AuxInput_Menu)
        Assert.True(aux.Auxiliary_4_20.Checked)
        Assert.Equal(150D, aux.Scale_Reading_2.Value)
        Assert.Equal(3.5D, aux.Scale_Input_1.Value)
        ' A device value the boxes cannot hold stops Refresh with a message
        Dev.WriteFloatValue(&H3D8, 20000.0F)
        Click(aux.Refresh_Button)
        ' This is the only message in the test so far, so Single catches exactly the one that
        ' Refresh raised.
        Assert.Single(Modal.Messages)
        aux.Close()

        Dim tare = Open(Of Platinum.TareSettingForm)(Main.Tare_Menu)
        tare.rbtnRemote.Checked = True
        Click(tare.btnOk)
        ' Choosing Remote writes 2 to register 653, and reopening the screen shows Remote again.
        Assert.Equal(2US, Dev.ReadIntValue(653))
        Assert.True(Open(Of Platinum.TareSettingForm)(Main.Tare_Menu).rbtnRemote.Checked)

        Dim cal = Open(Of Platinum.TCalForm)(Main.TCal_Menu)
        cal.rbtn2P.Checked = True
        Click(cal.btnSetLow)                 ' the emptied box is not a value: nothing is written
        cal.tbRLow.Text = "10"
        Click(cal.btnSetLow)
        ' The registers come from the program's own CommandID constants and not from raw numbers.
        Assert.Equal(2US, Dev.ReadIntValue(Platinum.CommandID.Cmd_TCAL_Type))
        Assert.Equal(10.0F, Dev.ReadFloatValue(Platinum.CommandID.Cmd_TCAL_VS_2P_Low))
        Assert.True(Reopen(cal, Main.TCal_Menu).rbtn2P.Checked)

        Dim lin = Open(Of Platinum.ProcessLinearizationForm)(Main.ProcessLinearization_Menu)
        lin.numLPUpdown.Value = 2D
        lin.cbPoint.SelectedIndex = 1
        lin.tbReading.Text = "55"
        ' The reading typed while point 1 was selected still reaches register 1798 after point 0
        ' is chosen and Set is clicked, and 1792 stays at 0.
        lin.cbPoint.SelectedIndex = 0
        Click(lin.btnSet)
        Assert.Equal(55.0F, Dev.ReadFloatValue(1798))
        Assert.Equal(0US, Dev.ReadIntValue(1792))
        lin = Reopen(lin, Main.ProcessLinearization_Menu)
        Assert.True(lin.rbtnLive.Checked)
        ' Reopening the screen leaves register 1792 at 0, and selecting point 1 again shows the
        ' stored 55.
        Assert.Equal(0US, Dev.ReadIntValue(1792))
        lin.cbPoint.SelectedIndex = 1
        Assert.Equal("55", lin.tbReading.Text)
    End Sub

    <Fact>
    Public Sub Simulator_Online()
        Start(True)
        Dim screen = Open(Of Platinum.Simulator)(Main.Simulator_Menu)
        screen.Input_Simulator.Mode_Select.SelectedIndex = 5
        screen.Input_Simulator.Simulator_High.Value = 150D
        Click(screen.Input_Simulator.Update_Button)
        screen.Aux_Input_Simulator.Simulator_Rate.Value = 8D
        Click(screen.Aux_Input_Simulator.Update_Button)
        ' Mode index 5 is stored at &H6C0 as 5 and reads back as PLANT.
        Assert.Equal(5US, Device.Bank.Get(&H6C0))
        Assert.Equal(150.0F, Dev.ReadFloatValue(&H6C4))
        Assert.Equal(8US, Device.Bank.Get(&H6E1))

        screen = Reopen(screen, Main.Simulator_Menu)
        Assert.Equal("PLANT", screen.Input_Simulator.Mode_Select.Text)
        Assert.Equal(150D, screen.Input_Simulator.Simulator_High.Value)
        Assert.Equal(8D, screen.Aux_Input_Simulator.Simulator_Rate.Value)
    End Sub

    <Fact>
    Public Sub DigitalInput_OpensFromForm1()
        Start(False)
        ' Opening the screen is enough here, and its title shows that the entry reached the right
        ' form.
        Assert.Equal("Digital Input", Open(Of Platinum.DigitalInput)(Main.DigitalInput_Menu).Text)
    End Sub

End Class

Imports System.Reflection
Imports DeviceStandIn
Imports Platinum

''' <summary>
''' The main window's live values and the screens it opens for setpoints, manual control, register
''' access, output test and log, each driven through its own controls as a user would, against the
''' device stand-in or offline.
''' </summary>
Public Class LiveValuesTests
    Implements IDisposable

    Private ReadOnly device As New TcpServer()
    Private ReadOnly main As Form1

    Public Sub New()
        ' The program reads files such as Database.txt from the working directory, so the
        ' directory is set to the test output folder before any form is touched.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' This is the My.Forms default instance. Once it is closed and disposed, the property
        ' builds a new form on its next read, so each test starts from a fresh main window.
        main = Global.Platinum.My.MyProject.Forms.Form1
    End Sub

    Private Sub ShowOnline()
        device.Start(0)
        DeviceProxy.Init(New Peldenor.Sensor.CommLib.TCPCommParams With {.DeviceAddress = "127.0.0.1", .Port = device.Port}, Peldenor.Sensor.ProtocolType.ModbusTCP)
        main.Show()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Status_ShowsIdVersionLock_AndAutoRefreshFollowsTheDevice()
        ' Registers 512 to 515 feed the status labels. The words 1234 and 5678 hex show as ID
        ' 12345678, and 0100 and 0304 hex show as version 1.0.3.4.
        device.Bank.Write(512, {&H1234US, &H5678US, &H100US, &H304US})
        ShowOnline()
        Assert.Equal("ID 12345678", main.Device_ID_Display.Text)
        Assert.Equal("Version 1.0.3.4", main.Version_Display.Text)
        Assert.Equal("Unlocked", main.Lock_State_Display.Text)

        ' Auto refresh is turned on before the live registers change, so the values checked below
        ' can only reach the labels through a refresh that WaitFor lets run.
        main.Auto_Refresh_Enable.Checked = True
        ' Each value is a float over two registers. The setpoint label shows two decimals, so 88.5
        ' appears as 88.50, and register 576 at 2 appears as Relative_Only.
        SetFloat(&H210, 77.25F)
        SetFloat(&H224, 88.5F)
        device.Bank.Set(576, 2US)
        WaitFor(Function() main.Run_Mode_Display.Text <> "")
        Assert.Equal("77.25", main.Process_Value_Display.Text)
        Assert.Equal("88.50", main.Setpoint_Display.Text)
        Assert.Equal("Run mode Relative_Only", main.Run_Mode_Display.Text)
    End Sub

    <Fact>
    Public Sub Setpoints_ReadsTheDevice_WritesEdits_AndReopensWithThem()
        ' The screen shows a float of 200 at 738 as Setpoint 1 and the value 1 at 744 as the
        ' deviation choice; 748 holds the deviation float.
        SetFloat(738, 200.0F)
        device.Bank.Set(744, 1US)
        SetFloat(748, 5.0F)
        ShowOnline()
        main.Setpoints_Menu.PerformClick()
        Dim screen = Global.Platinum.My.MyProject.Forms.Setpoints
        Assert.Equal(200D, screen.Setpoint_1_Value.Value)
        Assert.True(screen.Setpoint_2_Deviation_Button.Checked)

        screen.Setpoint_1_Value.Value = 321.5D
        screen.Setpoint_1_Remote_Button.Checked = True
        screen.Setpoint_2_Absolute_Button.Checked = True
        screen.Setpoint_2_Deviation.Value = 7.5D
        screen.Update_Button.PerformClick()
        Assert.Equal(321.5F, GetFloat(738))
        Assert.Equal({0US, 1US, 0US}, {device.Bank.Get(608), device.Bank.Get(978), device.Bank.Get(744)})
        Assert.Equal(7.5F, GetFloat(748))

        ' Closing disposes the default instance, so the Setpoints property is read again to reach
        ' the new screen the menu opened, which must show the values read back from the device.
        screen.Close()
        main.Setpoints_Menu.PerformClick()
        screen = Global.Platinum.My.MyProject.Forms.Setpoints
        Assert.Equal(321.5D, screen.Setpoint_1_Value.Value)
        Assert.True(screen.Setpoint_2_Absolute_Button.Checked)
        Assert.Equal(7.5D, screen.Setpoint_2_Deviation.Value)
    End Sub

    <Fact>
    Public Sub ManualControl_Offline_SetsRunModes_SlidersWrite_DirectDrivesOneOutput()
        DeviceProxy.OfflineMode = True
        Dim controller = DeviceProxy.ControllerInstance
        main.Show()
        main.Manual_Control_Menu.PerformClick()
        Dim screen = Global.Platinum.My.MyProject.Forms.Manual_Control
        Assert.Equal(1US, controller.ReadIntValue(576))

        screen.Input_Select.Checked = True
        Assert.Equal(2US, controller.ReadIntValue(576))
        screen.Input_Slider.Value = 40
        ' Setting a TrackBar's Value does not raise Scroll, so OnScroll is called to run the
        ' handler that writes the float: 40 lands at 528, and the output slider's 25 lands at
        ' &H22A.
        Raise(screen.Input_Slider, "OnScroll", EventArgs.Empty)
        Assert.Equal(40.0F, controller.ReadFloatValue(528))
        screen.Output_Select.Checked = True
        Assert.Equal(3US, controller.ReadIntValue(576))
        screen.Output_Slider.Value = 25
        Raise(screen.Output_Slider, "OnScroll", EventArgs.Empty)
        Assert.Equal(25.0F, controller.ReadFloatValue(&H22A))

        Raise(screen.Label2, "OnDoubleClick", EventArgs.Empty)
        Raise(screen.Label2, "OnDoubleClick", EventArgs.Empty)
        Dim direct = Application.OpenForms.OfType(Of Manual_Control_Direct)().Single()
        Assert.Equal(1US, controller.ReadIntValue(576))
        direct.Output_Select.Checked = True
        direct.cbOutputSelect.SelectedIndex = 1
        direct.Output_Display.Text = "50"
        ' The entry is taken on Enter. For the second output choice, 50 is stored at &H43F as
        ' 32768, and text that is not a number, such as abc, leaves that register as it was.
        Raise(direct.Output_Display, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(32768US, controller.ReadIntValue(&H43F))
        direct.Output_Display.Text = "abc"
        Raise(direct.Output_Display, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(32768US, controller.ReadIntValue(&H43F))
        direct.Close()
        Assert.Equal(1US, controller.ReadIntValue(576))
    End Sub

    <Fact>
    Public Sub ModbusInterface_ReadsAndWritesEachSizeAndBase_RepeatsOnTimer()
        device.Bank.Write(512, {&H1234US, &H5678US})
        ShowOnline()
        main.Enable_Extensions(True)
        main.Modbus_Interface_Menu.PerformClick()
        Dim screen = Global.Platinum.My.MyProject.Forms.Modbus_Interface
        screen.Long_Type_Select.Checked = True
        screen.Register_in_hex.Checked = True
        ' With Long and hex chosen, 200 means register 512, and the long read joins 1234 and 5678
        ' hex into 12345678.
        screen.Register_Select.Text = "200"
        screen.Read_Button.PerformClick()
        Assert.Equal("12345678", screen.Read_Data_Display.Text)

        screen.Integer_Type_Select.Checked = True
        screen.Register_in_hex.Checked = False
        screen.Hex_Data_Select.Checked = False
        screen.Register_Select.Text = "1000"
        screen.Write_Data_Display.Text = "1234"
        screen.Write_Button.PerformClick()
        Assert.Equal(1234US, device.Bank.Get(1000))

        screen.Float_Type_Select.Checked = True
        ' The 0x prefix is read as hex even though the hex box was cleared, so this float goes to
        ' &H210.
        screen.Register_Select.Text = "0x210"
        screen.Write_Data_Display.Text = "42.5"
        screen.Write_Button.PerformClick()
        Assert.Equal(42.5F, GetFloat(&H210))
        screen.Read_Button.PerformClick()
        ' A short interval with auto refresh makes the screen read &H210 again on its timer, so
        ' 99.75 must appear without a Read click. Refresh is then turned off, so later reads
        ' happen only on a click.
        screen.UpdateTimer.Value = 0.1D
        screen.Auto_Refresh_Enable.Checked = True
        SetFloat(&H210, 99.75F)
        WaitFor(Function() screen.Read_Data_Display.Text = "99.75")
        screen.Auto_Refresh_Enable.Checked = False

        Using modal As New ModalDriver()
            screen.Register_Select.Text = ""
            screen.Read_Button.PerformClick()
            Assert.Equal("Enter a register value", Assert.Single(modal.Messages))
        End Using
    End Sub

    <Fact>
    Public Sub OutputTest_StopsAutoRefreshAndWrites_LogFromForm1SavesIt_AndFollowsReconnect()
        ShowOnline()
        main.Communication_Log_Menu.PerformClick()
        Dim log = Application.OpenForms.OfType(Of CommunicationLogForm)().Single()
        main.Enable_Extensions(True)
        main.Auto_Refresh_Enable.Checked = True
        main.Output_Test_Menu.PerformClick()
        Global.Platinum.My.MyProject.Forms.Test.Output_Test_Button.PerformClick()
        Assert.False(main.Auto_Refresh_Enable.Checked)
        Assert.Equal(1US, device.Bank.Get(4135))

        Using modal As New ModalDriver()
            ' ModalDriver answers the save dialog with a fresh temporary name. The saved log must
            ' have a line holding this byte sequence, and the file is deleted before the Using
            ' ends.
            modal.FileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
            CType(log.Controls.Find("btnSaveTransaction", True).Single(), Button).PerformClick()
            Assert.Contains(File.ReadAllLines(modal.FileName), Function(line) line.Contains("01 10 10 26 00 02 04 00 00 00 01"))
            File.Delete(modal.FileName)
        End Using

        ' File > Reconnect to the device over TCP: the open log counts the new link's transactions
        Using hand As New ModalHand(DialogResult.None)
            hand.On("ConnSetupForm", Sub(form)
                                          Dim find = Function(name As String) form.Controls.Find(name, True).Single()
                                          CType(find("cbConnectionType"), ComboBox).SelectedItem = Peldenor.Sensor.ConnectionType.TCPIP
                                          CType(find("cbProtocol"), ComboBox).SelectedItem = Peldenor.Sensor.ProtocolType.ModbusTCP
                                          find("IP_Address_Box").Text = "127.0.0.1"
                                          find("Port_Box").Text = CStr(device.Port)
                                          CType(find("btnConnect"), Button).PerformClick()
                                      End Sub)
            main.Reconnect_Menu.PerformClick()
        End Using
        Dim count = Function()
                        log.RefreshTransactionWindowText()
                        Return CInt(log.Controls.Find("TransCountDisplay", True).Single().Text)
                    End Function
        ' The count is taken before auto refresh is turned back on, so a rise shows that traffic
        ' on the new link reaches the log window opened on the first link.
        Dim before = count()
        main.Auto_Refresh_Enable.Checked = True
        WaitFor(Function() count() > before)
    End Sub

    ''' <summary>
    ''' Writes the float's bits with the high word first. 250.5 is 437A8000 hex, so the register
    ''' gets 437A and register + 1 gets 8000. The mask keeps CUShort from overflowing on the low
    ''' word.
    ''' </summary>
    Private Sub SetFloat(register As Integer, value As Single)
        Dim bits = BitConverter.ToUInt32(BitConverter.GetBytes(value), 0)
        device.Bank.Write(register, {CUShort(bits >> 16), CUShort(bits And &HFFFFUI)})
    End Sub

    Private Function GetFloat(register As Integer) As Single
        ' The first word is widened to UInteger before the shift. Visual Basic masks a 16-bit
        ' shift count to 0 through 15, so shifting the word itself by 16 would leave it in place.
        Dim bits = (CUInt(device.Bank.Get(register)) << 16) Or device.Bank.Get(register + 1)
        Return BitConverter.ToSingle(BitConverter.GetBytes(bits), 0)
    End Function

    ''' <summary>
    ''' Calls a control's protected OnX method by reflection to fire events that no public member
    ''' raises. The parameter type is taken from e, so e must be exactly the declared type;
    ''' otherwise GetMethod returns Nothing and Invoke fails.
    ''' </summary>
    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Polls for up to five seconds, pumping messages every 20 ms so timer ticks run on this
    ''' thread. It then checks the condition once more, so a timeout fails the test.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied to a list first because closing a form removes it from the
        ' collection being walked. Forms close before the link does, and offline mode is cleared
        ' so the next test does not inherit it.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        DeviceProxy.Close()
        DeviceProxy.OfflineMode = False
        device.Dispose()
    End Sub
End Class

Imports System.Reflection
Imports DeviceStandIn
Imports Peldenor.Sensor
Imports Peldenor.Sensor.CommLib

''' <summary>
''' Acts on modal windows from its own timer while the test's thread waits in their loop: with an
''' answer, each message box is noted and closed with it; a form named with [On] gets its action
''' once, when it shows, no message box is open and it is ready (when a test given).
''' </summary>
Friend Class ModalHand
    Implements IDisposable

    ''' <summary>
    ''' The text of each message box this instance closed, in the order the boxes were closed.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' DialogResult.None switches the instance from answering message boxes to running form
    ''' actions. One instance does only one of the two, so tests use a pair.
    ''' </summary>
    Private ReadOnly _answer As DialogResult
    ''' <summary>
    ''' Actions are keyed by the form's type name. Each action runs once and is then removed.
    ''' </summary>
    Private ReadOnly _actions As New Dictionary(Of String, Action(Of Form))
    ''' <summary>
    ''' A readiness test for each type name. Without one, the form counts as ready as soon as it is
    ''' visible.
    ''' </summary>
    Private ReadOnly _ready As New Dictionary(Of String, Func(Of Form, Boolean))
    Private WithEvents _timer As New System.Windows.Forms.Timer With {.Interval = 100}

    Public Sub New(answer As DialogResult)
        _answer = answer
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Registering again for the same type name replaces the pending action, so a test can queue a
    ''' fresh action before each menu click.
    ''' </summary>
    Public Sub [On](formType As String, act As Action(Of Form), Optional ready As Func(Of Form, Boolean) = Nothing)
        _actions(formType) = act
        _ready(formType) = If(ready, Function(f) True)
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        ' Actions go only to visible forms. Message boxes, by contrast, are counted whether
        ' visible or not.
        Dim forms = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
        Dim boxes = Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
        If _answer <> DialogResult.None Then
            For Each box In boxes.Where(Function(f) f.Visible)
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                ' Setting DialogResult ends the message box's modal loop, and the waiting code
                ' then gets this answer.
                box.DialogResult = _answer
            Next
        ElseIf boxes.Count = 0 Then
            ' Forms act only while no message box exists, so an action does not click while a box
            ' is waiting for the answering instance.
            For Each f In forms.Where(Function(x) _actions.ContainsKey(x.GetType().Name) AndAlso _ready(x.GetType().Name)(x))
                Dim act = _actions(f.GetType().Name)
                ' The action is removed before it runs. If the action opens a modal window, this
                ' timer keeps ticking inside that loop, and removing the action first stops it
                ' from running again. The loop walks the forms list, not _actions, so removing
                ' entries here is allowed.
                _actions.Remove(f.GetType().Name)
                act(f)
            Next
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops all further ticks, so nothing acts after the test's Using
        ' block ends.
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' The device configuration and production screens, each opened from Form1's menu as a user opens
''' it, on a link made before the main form starts (the device stand-in, or offline).
''' </summary>
Public Class DeviceScreensTests
    Implements IDisposable

    ''' <summary>
    ''' A device: ID 12345678, version 1.0.3.5, bootloader 1.0.0.2; outputs SPST relay, SSR, smart
    ''' DC pulse, isolated DC pulse, none, isolated analog; features TC, RTD, thermistor, process,
    ''' serial, PID, alarms; Peldenor controller, 1/16 DIN, second display; serial port address 7.
    ''' </summary>
    Private Shared ReadOnly Registers As Integer(,) = {{512, &H1234}, {513, &H5678}, {514, &H100}, {515, &H305}, {520, &H100}, {521, 2},
        {1024, 1}, {1056, 2}, {1088, 8}, {1120, 64}, {1184, 32}, {4096, &H3040}, {4097, &HF}, {4098, 1}, {4099, &H2022}, {1613, 7}, {1617, 5}}

    ''' <summary>
    ''' Copies each (address, value) row of Registers into the bank. Every value fits in 16 bits, so
    ''' CUShort never overflows.
    ''' </summary>
    Private Shared Sub Fill(bank As RegisterBank)
        For i = 0 To Registers.GetLength(0) - 1
            bank.Set(Registers(i, 0), CUShort(Registers(i, 1)))
        Next
    End Sub

    ''' <summary>
    ''' The test's TCP device. Only StartMain with online starts it, and Dispose stops it.
    ''' </summary>
    Private ReadOnly Device As New TcpServer()

    ''' <summary>
    ''' When online, fills the device and opens a Modbus TCP link before Form1 is created, so the
    ''' form finds the link when it shows. Offline callers must set up DeviceProxy themselves before
    ''' calling.
    ''' </summary>
    Private Function StartMain(Optional online As Boolean = True) As Platinum.Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        If online Then
            Fill(Device.Bank)
            Device.Start(0)
            DeviceProxy.Init(New TCPCommParams With {.DeviceAddress = "127.0.0.1", .Port = Device.Port}, ProtocolType.ModbusTCP)
        End If
        Dim main = Global.Platinum.My.MyProject.Forms.Form1
        main.Show()
        ' Handles the messages left pending by Show before the test starts driving the form's
        ' menus.
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Reads count consecutive registers straight from the TCP device's bank, bypassing the link,
    ''' to check what a screen wrote.
    ''' </summary>
    Private Function Regs(start As Integer, count As Integer) As UShort()
        Return Device.Bank.Read(start, count)
    End Function

    <Fact>
    Public Sub Configuration_OverUsb_ShowsTheDevice_Programs_Locks_AndFactoryResets()
        ' SerialStandIn checks for the pty shim and starts an RTU server on its far end. msgs
        ' answers every message box with Yes.
        Using usb As New SerialStandIn("/dev/ttyUSB81"), msgs As New ModalHand(DialogResult.Yes)
            Fill(usb.Server.Bank)
            ' The link is opened over the pty pair before the main form starts, so
            ' StartMain(False) leaves the TCP device unused.
            DeviceProxy.Init(New UsbParams With {.DeviceAddress = usb.PortName, .EndPointAddress = 1}, ProtocolType.Modbus)
            Dim main = StartMain(False)
            ' As the password dialog leaves them once the device is unlocked
            main.Enable_Extensions(True)
            main.Set_Config_Enable = True
            main.Configuration_Menu.PerformClick()
            Dim c = Global.Platinum.My.MyProject.Forms.Configuration

            Assert.Equal({"12345678", "1.0.3.5", "1.0.0.2", "--", "--", "--"}, {c.Device_ID_Display.Text, c.Version_Display.Text,
                c.Bootloader_Version_Display.Text, c.Base_Output_Version_Display.Text, c.Exp_Output_Version_Display.Text, c.Iso_Output_Version_Display.Text})
            Assert.Equal("Configuration: CN16DPT-124-706-C24", c.Current_Config_Label.Text)
            c.Newport_Brand.Checked = True
            c.DC_Power.Checked = True
            c.Meter_Box.Checked = True
            Assert.Equal("Configuration: PTDP16D-124-706-C24-DC", c.Current_Config_Label.Text)

            c.Model_Program_Button.PerformClick()
            ' The meter drops the controller features; brand, power and model go into DEVICE_CONFIG
            Assert.Equal({&H2040US, &HFUS, 0US, &H2522US}, usb.Server.Bank.Read(4096, 4))
            ' Programming the model leaves the brand, power and meter boxes checked.
            Assert.True(c.Meter_Box.Checked AndAlso c.DC_Power.Checked AndAlso c.Newport_Brand.Checked)

            ' The isolated outputs as on Output Configuration: no option selected, then 076
            c.cbIsolatedOutputs.SelectedIndex = -1
            ' The second set is the one that leaves the bound list at -1, as the next assertion
            ' checks.
            c.cbIsolatedOutputs.SelectedIndex = -1
            Assert.Equal(-1, c.cbIsolatedOutputs.SelectedIndex)
            c.btnProgramSecondaryOutput.PerformClick()
            ' With no option selected, Program leaves 19 in register 4128. With 076 and module
            ' value 64 moved from 1120 to 1152, it leaves 22.
            Assert.Equal(19US, usb.Server.Bank.Get(4128))
            usb.Server.Bank.Set(1120, 0)
            usb.Server.Bank.Set(1152, 64)
            c.cbIsolatedOutputs.SelectedValue = "076"
            c.btnProgramSecondaryOutput.PerformClick()
            Assert.Equal(22US, usb.Server.Bank.Get(4128))

            c.Lock_Device_Button.PerformClick()
            ' Locking writes &HFFFF over both ID registers, 512 and 513, and the main form shows
            ' Locked.
            Assert.Equal({&HFFFFUS, &HFFFFUS}, usb.Server.Bank.Read(512, 2))
            Assert.Equal("Locked", main.Lock_State_Display.Text)
            Assert.Equal("Unlock Device", c.Lock_Device_Button.Text)

            ' The Yes answer lets the reset go ahead, and its success text is the last message
            ' noted.
            c.btnFactoryReset.PerformClick()
            Assert.Equal("Platinum is reset to factory default.", msgs.Messages.Last())
            ' The reset wrote 1 to register 577 over the USB link.
            Assert.Equal(1US, usb.Server.Bank.Get(577))
            ' The link is open again, as Modbus RTU on the same port
            Assert.Equal(usb.PortName, DeviceProxy.ProxyInstance.CommunicationParams.DeviceAddress)
            ' This read after the reset goes through the link that was opened again.
            Assert.Equal(1US, DeviceProxy.ControllerInstance.ReadIntValue(577))
        End Using
    End Sub

    <Fact>
    Public Sub OutputConfig_Offline_ShowsTheOutputs_AndProgramsTheHardwareCode()
        ' In offline mode these writes reach the virtual controller, and Form1 reads it when
        ' StartMain(False) shows the form.
        DeviceProxy.OfflineMode = True
        Dim device = DeviceProxy.ControllerInstance
        device.WriteIntValue(1024, 1)
        device.WriteIntValue(1056, 2)
        device.WriteIntValue(1088, 8)
        Dim main = StartMain(False)
        main.Enable_Extensions(True)
        main.Output_Config_Menu.PerformClick()
        Dim o = Global.Platinum.My.MyProject.Forms.Output_Config

        Assert.Equal("Current Configuration: 124", o.Current_Config_Label.Text)
        ' In offline mode no output module reports an ID or version, so the displays show zeros.
        Assert.Equal({"12-", "--4", "00000000", "0.0.0.0"}, {CStr(o.BaseBoard_Select.SelectedValue), CStr(o.ExpBoard_Select.SelectedValue), o.Base_DeviceID_Display.Text, o.Base_Version_Display.Text})
        o.BaseBoard_Select.SelectedValue = "22-"
        o.Base_Program_Button.PerformClick()
        ' ReadLongValue reads 4128 as one 32-bit value. Programming base 22- leaves 6 there, and
        ' expansion --5 leaves 17.
        Assert.Equal(6UI, device.ReadLongValue(4128))
        o.ExpBoard_Select.SelectedValue = "--5"
        o.Exp_Program_Button.PerformClick()
        Assert.Equal(17UI, device.ReadLongValue(4128))
        ' The screen shows what the outputs report, which only the device changes
        Assert.Equal("12-", CStr(o.BaseBoard_Select.SelectedValue))

        ' An isolated option shows its Program button, which writes its modules in turn, each checked by its result register
        Assert.False(o.btnProgramSecondaryOutput.Visible)
        ' Module values 64 at 1120 and 32 at 1184 match what option 706 checks, so every step
        ' succeeds and 22 is left.
        device.WriteIntValue(1120, 64)
        device.WriteIntValue(1184, 32)
        o.cbIsolatedOutputs.SelectedValue = "706"
        Assert.True(o.btnProgramSecondaryOutput.Visible)
        o.btnProgramSecondaryOutput.PerformClick()
        Assert.Equal(22UI, device.ReadLongValue(4128))
        ' After it runs, Program hides its button again until an option is chosen.
        Assert.False(o.btnProgramSecondaryOutput.Visible)
        ' With no option selected (the bound list keeps -1 on the second set, as when the box is
        ' cleared), Program takes the null modules, and the first (A4) already fails
        o.cbIsolatedOutputs.SelectedIndex = -1
        o.cbIsolatedOutputs.SelectedIndex = -1
        Assert.Equal(-1, o.cbIsolatedOutputs.SelectedIndex)
        o.btnProgramSecondaryOutput.PerformClick()
        ' Stopping at the first module leaves 19, the same result as over USB.
        Assert.Equal(19UI, device.ReadLongValue(4128))
        ' 076 expects the DC pulse module (64) in A5
        device.WriteIntValue(1120, 0)
        device.WriteIntValue(1152, 64)
        o.cbIsolatedOutputs.SelectedValue = "076"
        o.btnProgramSecondaryOutput.PerformClick()
        ' Option 076 with value 64 at 1152 ends in 22, the same as 706.
        Assert.Equal(22UI, device.ReadLongValue(4128))
    End Sub

    <Fact>
    Public Sub Features_ReadsEditsAndWritesTheFeatureWord()
        ' Online against the TCP device, whose feature registers 4096 and 4097 start at &H3040 and
        ' &HF.
        Dim main = StartMain()
        main.Enable_Extensions(True)
        main.Features_Menu.PerformClick()
        Dim f = Global.Platinum.My.MyProject.Forms.Features
        Assert.True(f.TC_Enabled.Checked AndAlso f.Serial_Enabled.Checked AndAlso f.PID_Enabled.Checked AndAlso Not f.Ethernet_Enabled.Checked)
        ' Update stays hidden until a box changes.
        Assert.False(f.Update_Button.Visible)

        f.Serial_Enabled.Checked = False
        Assert.True(f.Update_Button.Visible)
        f.Ethernet_Enabled.Checked = True
        f.Update_Button.PerformClick()
        ' Clearing Serial and setting Ethernet turns &H3040 into &H3020, while 4097 keeps &HF.
        Assert.Equal({&H3020US, &HFUS}, Regs(4096, 2))

        ' Reopening the screen reads the feature word back from the device, so the boxes show what
        ' was written.
        f.Close()
        main.Features_Menu.PerformClick()
        f = Global.Platinum.My.MyProject.Forms.Features
        Assert.True(f.Ethernet_Enabled.Checked AndAlso Not f.Serial_Enabled.Checked)
    End Sub

    <Fact>
    Public Sub SystemPassword_Protects_SavesThePassword_AndChangesTheDeviceId()
        Dim main = StartMain()
        Dim seen As New List(Of String)
        ' msgs answers every message box with Yes, and hand runs the System_Password actions. With
        ' mode None, hand never touches boxes, so the two never compete.
        Using msgs As New ModalHand(DialogResult.Yes), hand As New ModalHand(DialogResult.None)
            ' The action runs once the dialog opened by the menu click is visible. The click
            ' returns only after OK closes the dialog.
            hand.On("System_Password", Sub(form)
                                            Dim p = DirectCast(form, Platinum.System_Password)
                                            seen.Add(p.Calculated_Password_Label.Text)
                                            p.User_Password_Box.Text = "EDCBA987"
                                            p.Save_Button.PerformClick()
                                            p.Protect_Button.PerformClick()
                                            ' The plain stand-in takes every write, so it reads as unlocked and Unlock does nothing
                                            p.User_Password_Button.PerformClick()
                                            ' Records the label, the main form's lock state and
                                            ' whether Production is enabled after Unlock.
                                            seen.AddRange({p.Calculated_Password_Label.Text, main.Lock_State_Display.Text, CStr(main.Production_Menu.Enabled)})
                                            p.OK_Button.PerformClick()
                                        End Sub)
            main.Password_Menu.PerformClick()
            ' Protect wrote &HFFFF over the two ID registers.
            Assert.Equal({&HFFFFUS, &HFFFFUS}, Regs(512, 2))

            ' A new action is registered for the second opening, because the first was removed
            ' once it ran.
            hand.On("System_Password", Sub(form)
                                            Dim p = DirectCast(form, Platinum.System_Password)
                                            seen.AddRange({p.Calculated_Password_Label.Text, p.User_Password_Box.Text, p.Device_Password_Box.Text})
                                            ' XYZ is not hex, so the first update is refused with
                                            ' the format message and only the second one writes.
                                            p.Device_Password_Box.Text = "XYZ"
                                            p.Update_DeviceID_Button.PerformClick()
                                            p.Device_Password_Box.Text = "12345678"
                                            p.Update_DeviceID_Button.PerformClick()
                                            seen.Add(p.Calculated_Password_Label.Text)
                                            p.OK_Button.PerformClick()
                                        End Sub)
            main.Password_Menu.PerformClick()
            ' Clears the password that the Save click stored in the settings.
            Global.Platinum.My.MySettings.Default.Default_Password = ""

            Assert.Equal({"Device Unlocked", "Device Write Protected", "Locked", "False",
                          "Device Unlocked", "EDCBA987", "FFFFFFFF", "Device ID Accepted, Device Write Protected"}, seen)
            Assert.Equal({"Password saved.", "WARNING - Device ID values are used for Product Tracking" & vbNewLine & "Do you wish to continue?",
                          "The input value is not in Hex format. Please see example and try again.",
                          "WARNING - Device ID values are used for Product Tracking" & vbNewLine & "Do you wish to continue?"}, msgs.Messages)
            ' The accepted ID 12345678 is stored high word first, as &H1234 then &H5678.
            Assert.Equal({&H1234US, &H5678US}, Regs(512, 2))
            Assert.False(main.Production_Menu.Enabled OrElse main.Set_Config_Enable)
            Assert.Equal("Locked", main.Lock_State_Display.Text)

            ' An ID with the top bit set is shown as it was written
            hand.On("System_Password", Sub(form)
                                            Dim p = DirectCast(form, Platinum.System_Password)
                                            p.Device_Password_Box.Text = "89ABCDEF"
                                            p.Update_DeviceID_Button.PerformClick()
                                            p.OK_Button.PerformClick()
                                        End Sub)
            main.Password_Menu.PerformClick()
            ' After OK, the main form's display matches the typed ID exactly.
            Assert.Equal("89ABCDEF", main.Device_ID_Display.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Comms_WritesPortAndSerialSettings_AndEthernetOptionsSetWhatTheConnectionDialogOffers()
        Dim main = StartMain()
        main.Comms_Menu.PerformClick()
        Dim c = Global.Platinum.My.MyProject.Forms.Comms
        ' The Ethernet port is the link in use; the serial port is in the feature word
        Assert.Equal({True, False, True}, {c.USB_CommControl.Enabled, c.ETH_CommControl.Enabled, c.SER_CommControl.Enabled})
        ' The address 7 comes from register 1613 in Registers.
        Assert.Equal(7, c.SER_CommControl.Device_Address)
        c.SER_CommControl.Address_Select.Value = 9
        c.SER_CommControl.Modbus_Ascii.Checked = True
        c.SER_CommControl.Update_Button.PerformClick()
        c.Baud_Rate_Select.SelectedIndex = 6
        c.Parity_Select.SelectedIndex = 2
        c.Serial_Parameters_Update_Button.PerformClick()
        ' Address 9 and ASCII mode land in 1613 and 1614 as 9 and 1.
        Assert.Equal({9US, 1US}, Regs(1613, 2))
        ' Baud index 6 and parity index 2 land in 1617 and 1618, and 1616 is written as 0.
        Assert.Equal({0US, 6US, 2US}, Regs(1616, 3))

        c.Close()
        main.Comms_Menu.PerformClick()
        c = Global.Platinum.My.MyProject.Forms.Comms
        ' On reopening, index 6 reads back as 19200 and index 2 as EVEN.
        Assert.Equal({"9", "True", "19200", "EVEN"}, {CStr(c.SER_CommControl.Device_Address), CStr(c.SER_CommControl.Modbus_Ascii.Checked), c.Baud_Rate_Select.Text, c.Parity_Select.Text})
        ' The panel holds its Refresh button
        Dim panel = c.SER_CommControl
        ' The Refresh button's right and bottom edges, shifted by Channel_Box's position, must lie
        ' within the panel's width and height.
        Assert.True(panel.Channel_Box.Left + panel.Refresh_Button.Right <= panel.Width AndAlso panel.Channel_Box.Top + panel.Refresh_Button.Bottom <= panel.Height)

        ' What File > Ethernet Options saves as defaults, File > Reconnect's connection dialog offers
        Dim offered As New List(Of String)
        ' The action only receives a Form, so controls are found by name, searching child controls
        ' too.
        Using hand As New ModalHand(DialogResult.None)
            hand.On("Ethernet_Options", Sub(form)
                                             form.Controls.Find("IP_Address_Box", True)(0).Text = "10.0.0.5"
                                             form.Controls.Find("Port_Box", True)(0).Text = "503"
                                             CType(form.Controls.Find("Save_As_Defaults", True)(0), CheckBox).Checked = True
                                             CType(form.Controls.Find("Apply_Button", True)(0), Button).PerformClick()
                                         End Sub)
            ' The click returns after Apply closes the options dialog, with the new values saved
            ' as defaults.
            main.Ethernet_Options_Menu.PerformClick()
            hand.On("ConnSetupForm", Sub(form)
                                          offered.AddRange({form.Controls.Find("IP_Address_Box", True)(0).Text, form.Controls.Find("Port_Box", True)(0).Text})
                                          form.Close()
                                      End Sub)
            ' Reconnect's connection dialog is read and then closed without pressing any of its
            ' buttons.
            main.Reconnect_Menu.PerformClick()
        End Using
        Assert.Equal({"10.0.0.5", "503"}, offered)
    End Sub

    <Fact>
    Public Sub I2CAndSmartOutput_WithNoModuleAnswering_ShowTheirErrors()
        Dim main = StartMain()
        main.Enable_Extensions(True)
        main.I2C_Menu.PerformClick()
        Dim i = Global.Platinum.My.MyProject.Forms.I2CForm
        i.Smart_Output_Select.Checked = True
        ' No module answers behind the TCP device, so the read shows ERROR and ??? data.
        i.Read_Button.PerformClick()
        Assert.Equal({"0x01006000", "ERROR", " ???"}, {i.Request_Display.Text, i.Response_Status_Label.Text, i.Read_Data_Display.Text})

        i.Write_Data_Display.Text = "0x11, 0x22"
        i.Write_Button.PerformClick()
        ' The bytes, then the write command to module 0x60 (two bytes), are on the bridge
        Assert.Equal({&H210US, &H6000US, 0US, &H2211US}, Regs(4112, 4))
        Assert.Equal("ERROR", i.Response_Status_Label.Text)
        ' Only the bad-input message box needs answering here, so a ModalDriver is enough.
        Using modal As New ModalDriver()
            i.Write_Data_Display.Text = "0x1G"
            i.Write_Button.PerformClick()
            ' G is not a hex digit, so the input is refused with this message.
            Assert.Equal({"Invalid Data string: 0x1G"}, modal.Messages)
        End Using

        main.SmartOutput_Menu.PerformClick()
        Dim s = Global.Platinum.My.MyProject.Forms.SmartOutput_Interface
        s.Refresh_Button.PerformClick()
        ' The bridge never answers the stand-in's way: TIMEOUT, which the screen has no name for
        Assert.Equal("UNKNOW ERROR - 4", s.TransStatus.Text)
    End Sub

    <Fact>
    Public Sub HexFileLoader_FromConfiguration_ProgramsVerifiesAndExits_AndFactoryResetIsRefusedOverTcp()
        Dim main = StartMain()
        main.Enable_Extensions(True)
        main.Configuration_Menu.PerformClick()
        Dim c = Global.Platinum.My.MyProject.Forms.Configuration
        Dim hex = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hex")
        ' One data record and the end-of-file record. The sum 01+01+00+00+AA is AC, so the
        ' checksum is 54.
        File.WriteAllLines(hex, {":01010000AA54", ":00000001FF"})
        Dim seen As New List(Of String)
        ' files answers the loader's file dialog and the message about the failed ID read. hand
        ' runs the loader's buttons once Program_Enable_Button becomes enabled.
        Using files As New ModalDriver With {.FileName = hex}, hand As New ModalHand(DialogResult.None)
            hand.On("HexFile_Loader", Sub(loader)
                                           seen.Add(loader.Text)
                                           For Each name In {"Program_Enable_Button", "Program_Button", "Verify_Button"}
                                               CType(loader.Controls.Find(name, True)(0), Button).PerformClick()
                                           Next
                                           seen.Add(loader.Controls.Find("Record_Type_Display", True)(0).Text)
                                           CType(loader.Controls.Find("Exit_Button", True)(0), Button).PerformClick()
                                       End Sub, Function(loader) loader.Controls.Find("Program_Enable_Button", True)(0).Enabled)
            ' Shown only when a smart output is fitted; the loader opens modal and Exit returns here
            c.btnUpgradeSmartModule.PerformClick()

            ' The loader's title, then record type 01, the end-of-file record that was read last.
            Assert.Equal({"Update Smart Output Firmware", "&h01"}, seen)
            Assert.Equal({"Reading the device ID of module SMART_OUTPUT failed: TIMEOUT"}, files.Messages)
            ' Exit's reset command went to the module's CONTROL register last
            Assert.Equal({&H200US, &H6000US, 0US, &H10US}, Regs(4112, 4))

            c.btnFactoryReset.PerformClick()
            ' Over TCP the factory reset leaves register 577 at 0 and adds no message.
            Assert.Equal(0US, Device.Bank.Get(577))
            Assert.Single(files.Messages)
        End Using
        ' The temp file is deleted only after both drivers are disposed.
        File.Delete(hex)
    End Sub

    ''' <summary>
    ''' Closes every open form, which disposes the My.Forms default instances so the next test gets
    ''' new ones. It then closes the link, turns off offline mode and stops the TCP device.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        DeviceProxy.Close()
        DeviceProxy.OfflineMode = False
        Device.Dispose()
    End Sub
End Class

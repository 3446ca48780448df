''' <summary>
''' Main window: connects at start, shows the device ID, firmware version and live process value,
''' and opens every screen from its menu.
''' </summary>
Public Class Form1
    Implements Peldenor.App.Common.IDeviceChecker

    ''' <summary>
    ''' Values written to RUN_MODE (&amp;H240) by Set_Run_Mode.
    ''' </summary>
    Public Enum RunMode
        ''' <summary>
        ''' Refresh_Timer_Tick casts the read value with CType, which does not check it, so a value
        ''' that is not listed here, such as 0, is shown as its number rather than a name.
        ''' </summary>
        Disable = 1
        Relative_Only = 2
        Output_Direct = 3
    End Enum

    Public Set_Config_Enable As Boolean = False
    ''' <summary>
    ''' Set True when a read in Show_Device_Info or Refresh_Timer_Tick throws, and back to False on
    ''' the next read that succeeds.
    ''' </summary>
    Public DeviceDisconnected As Boolean = False
    Public Charting_Active As Boolean = False

    ''' <summary>
    ''' Registers on the controller. The device ID and version are read as longs, the process value
    ''' and setpoint as floats, and the run mode as an int, each with a second argument of 0.
    ''' </summary>
    Private Const REG_DEVICE_ID As Integer = &H200
    Private Const REG_APP_VERSION As Integer = &H202
    Private Const REG_PROCESS_VALUE As Integer = &H210
    Private Const REG_CONTROL_SETPOINT As Integer = &H224
    Private Const REG_RUN_MODE As Integer = &H240

    ''' <summary>
    ''' Kept so that Reconnect_Menu_Click can attach an open log window to the new proxy.
    ''' Communication_Log_Menu_Click makes a new one once it is disposed.
    ''' </summary>
    Private Log_Form As Peldenor.App.Common.CommunicationLogForm

    Private Const Project_File_Filter As String = "Platinum project (*.txt)|*.txt|All files (*.*)|*.*"

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value differs from the box's current
    ''' state, and that handler starts or stops Refresh_Timer.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FileIO.Read_Database_File()
        FileIO.BuildKeywordInfo()
        Auto_Refresh_Enable.Checked = My.Settings.AutoRefresh
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' A link made before start (offline, or by the caller) is used as it is.
        If Peldenor.App.Common.DeviceProxy.IsConnected Or Peldenor.App.Common.DeviceProxy.OfflineMode Then
            Show_Device_Info()
        Else
            ' Connect_Device is modal and ends with Show_Device_Info, so both branches leave the
            ' window showing the same device details.
            Connect_Device()
        End If
    End Sub

    ''' <summary>
    ''' The connection dialog calls this after opening a link: the device answers if its ID can be
    ''' read.
    ''' </summary>
    Public Function CheckConnect() As Boolean Implements Peldenor.App.Common.IDeviceChecker.CheckConnect
        ' Any exception counts as no answer. The value read is thrown away, because only whether
        ' the read succeeds matters.
        Try
            Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadLongValue(REG_DEVICE_ID, 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes. Show_Device_Info then runs whether or not a link
    ''' was made, and shows "Not connected" while ControllerInstance is still Nothing.
    ''' </summary>
    Private Sub Connect_Device()
        Dim ConnectForm As New Peldenor.App.Common.ConnSetupForm
        ConnectForm.DeviceChecker = Me
        ConnectForm.ShowDialog(Me)
        Show_Device_Info()
    End Sub

    ''' <summary>
    ''' The ID and version boxes are cleared first, so a failed read never leaves values from an
    ''' earlier device on screen. A controller with no proxy is shown as "Offline".
    ''' </summary>
    Private Sub Show_Device_Info()
        Dim Device_ID As UInteger
        Device_ID_Display.Text = ""
        Version_Display.Text = ""
        If Peldenor.App.Common.DeviceProxy.ControllerInstance Is Nothing Then
            Connection_Display.Text = "Not connected"
            Exit Sub
        End If
        If Peldenor.App.Common.DeviceProxy.ProxyInstance Is Nothing Then
            Connection_Display.Text = "Offline"
        Else
            Connection_Display.Text = Peldenor.App.Common.DeviceProxy.ProxyInstance.CommType.ToString & " " & _
                Peldenor.App.Common.DeviceProxy.ProxyInstance.CommunicationParams.DeviceAddress
        End If
        Try
            Device_ID = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadLongValue(REG_DEVICE_ID, 0)
            App_Version = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadLongValue(REG_APP_VERSION, 0)
            ' X8 pads to eight hex digits, so an ID of &H1A2B shows as "ID 00001A2B".
            Device_ID_Display.Text = "ID " & Device_ID.ToString("X8")
            Version_Display.Text = "Version " & Peldenor.Sensor.ConvertUtil.VersionToString(App_Version)
            ' This is inside the Try, so a failure while reading the lock status also marks the
            ' device as disconnected and shows the error.
            Set_Lock_State(System_Password.Lock_Status())
            DeviceDisconnected = False
        Catch ex As Exception
            DeviceDisconnected = True
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub Set_Run_Mode(ByVal Mode As RunMode)
        ' CUShort gives the enum's number, so Output_Direct writes 3.
        Peldenor.App.Common.DeviceProxy.ControllerInstance.WriteIntValue(REG_RUN_MODE, CUShort(Mode))
    End Sub

    Public Sub Set_Lock_State(ByVal Locked As Boolean)
        If Locked Then
            Lock_State_Display.Text = "Locked"
        Else
            Lock_State_Display.Text = "Unlocked"
        End If
    End Sub

    ''' <summary>
    ''' Opens the production entries and lets the controller write the extension registers.
    ''' </summary>
    Public Sub Enable_Extensions(ByVal Enable As Boolean)
        ' Without a controller, only the menu changes, so this is safe to call while offline or
        ' before connecting.
        If Peldenor.App.Common.DeviceProxy.ControllerInstance IsNot Nothing Then
            Peldenor.App.Common.DeviceProxy.ControllerInstance.IsExtensionEnabled = Enable
        End If
        Production_Menu.Enabled = Enable
    End Sub

    ''' <summary>
    ''' Sends the two lines that switch the device's USB port to Modbus RTU, to the port named in
    ''' the settings, as the connection dialog's Force Modbus RTU does.
    ''' </summary>
    Public Sub ForceUSBModbusRTU(ByVal Settings As Peldenor.Sensor.DeviceSettings)
        ' Only the port name comes from the settings; the baud rate and framing are left as
        ' SerialPort's defaults.
        Dim Port As New System.IO.Ports.SerialPort(Settings.CommParams.DeviceAddress)
        Try
            Port.Open()
            ' Each line ends with a carriage return, and both are written in this order on the
            ' same open port.
            Port.Write("*W320 10000" & vbCr)
            Port.Write(":0106060E0000E5" & vbCr)
        Catch ex As Exception
        End Try
        ' Open and write errors are ignored. This close still runs whenever Open succeeded, even
        ' if a write failed.
        If Port.IsOpen Then Port.Close()
    End Sub

    Private Sub Auto_Refresh_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Refresh_Enable.CheckedChanged
        Refresh_Timer.Enabled = Auto_Refresh_Enable.Checked
    End Sub

    Private Sub Refresh_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Timer.Tick
        Try
            ' "f2" rounds to two decimals, so 23.456 shows as "23.46". The first read that fails
            ' skips the rest, shows "----" in both value boxes and leaves the run mode text as it
            ' was.
            Process_Value_Display.Text = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadFloatValue(REG_PROCESS_VALUE, 0).ToString("f2")
            Setpoint_Display.Text = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadFloatValue(REG_CONTROL_SETPOINT, 0).ToString("f2")
            Run_Mode_Display.Text = "Run mode " & CType(Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadIntValue(REG_RUN_MODE, 0), RunMode).ToString()
            DeviceDisconnected = False
        Catch ex As Exception
            Process_Value_Display.Text = "----"
            Setpoint_Display.Text = "----"
            DeviceDisconnected = True
        End Try
    End Sub

    Private Sub Open_Screen(ByVal Screen As Form)
        ' Activate brings a screen that is already open to the front. The menu handlers pass
        ' shared form instances, so a second click reuses the same window.
        Screen.Show()
        Screen.Activate()
    End Sub

#Region "File menu"
    Private Sub Open_Project_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open_Project_Menu.Click
        Dim OpenDialog As New OpenFileDialog
        OpenDialog.Filter = Project_File_Filter
        OpenDialog.InitialDirectory = My.Settings.ProjectPath
        If OpenDialog.ShowDialog(Me) = DialogResult.OK Then
            Dim FileName As String = OpenDialog.FileName
            ' Opening a project does not change ProjectPath; only a save remembers the folder.
            FileIO.Read_File_Data(FileName)
        End If
    End Sub

    Private Sub Save_Project_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Project_Menu.Click
        Dim SaveDialog As New SaveFileDialog
        SaveDialog.Filter = Project_File_Filter
        SaveDialog.InitialDirectory = My.Settings.ProjectPath
        If SaveDialog.ShowDialog(Me) = DialogResult.OK Then
            Dim FileName As String = SaveDialog.FileName
            ' The chosen folder is stored so that the next open or save dialog starts there.
            My.Settings.ProjectPath = System.IO.Path.GetDirectoryName(FileName)
            FileIO.Write_File_Data(FileName)
        End If
    End Sub

    Private Sub Reconnect_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reconnect_Menu.Click
        ' The old link is closed and offline mode is cleared, so the dialog has to make a real
        ' connection. The log window is then pointed at whatever proxy exists after the dialog.
        Peldenor.App.Common.DeviceProxy.Close()
        Peldenor.App.Common.DeviceProxy.OfflineMode = False
        Connect_Device()
        If Log_Form IsNot Nothing AndAlso Not Log_Form.IsDisposed Then
            Log_Form.AttachToProxy(Peldenor.App.Common.DeviceProxy.ProxyInstance)
        End If
    End Sub

    Private Sub Communication_Log_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Communication_Log_Menu.Click
        ' An open log window is reused. Once it has been disposed, a new one is created.
        If Log_Form Is Nothing OrElse Log_Form.IsDisposed Then
            Log_Form = New Peldenor.App.Common.CommunicationLogForm
        End If
        Open_Screen(Log_Form)
    End Sub

    Private Sub Serial_Options_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Serial_Options_Menu.Click
        Dim Options As New Peldenor.App.Common.SerialOptions
        Options.ShowDialog(Me)
    End Sub

    Private Sub Ethernet_Options_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ethernet_Options_Menu.Click
        ' The dialog's result is ignored here. The dialog itself updates the saved settings when
        ' its defaults box is checked.
        Dim Options As New Peldenor.App.Common.Ethernet_Options
        Options.ShowDialog(Me)
    End Sub

    Private Sub Exit_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Menu.Click
        Me.Close()
    End Sub
#End Region

#Region "Configure menu"
    Private Sub Configuration_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Configuration_Menu.Click
        ' CallingForm is set before the screen is shown, so Configuration can reach this window
        ' from its first use.
        Configuration.CallingForm = Me
        Open_Screen(Configuration)
    End Sub

    Private Sub Setpoints_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setpoints_Menu.Click
        Open_Screen(Setpoints)
    End Sub

    Private Sub Outputs_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Outputs_Menu.Click
        Open_Screen(Outputs)
    End Sub

    Private Sub Alarms_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarms_Menu.Click
        Open_Screen(Alarms)
    End Sub

    Private Sub PID_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PID_Menu.Click
        Open_Screen(PID)
    End Sub

    Private Sub Ramp_Soak_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ramp_Soak_Menu.Click
        Open_Screen(Ramp_Soak)
    End Sub

    Private Sub Annunciators_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Annunciators_Menu.Click
        ' Annunciators 3 to 6 exist only on the 6 digit display (DEVICE_CONFIG bit 21).
        Dim Device_Config As New ConfigurationSet
        ' Reads the device configuration on every click, so an offline session with no controller
        ' cannot open this screen. The flag is set before the screen is shown.
        Device_Config.Value = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadLongValue(Peldenor.Sensor.Platinum.PlatinumRegisters.DEVICE_CONFIG, 0)
        Annunciators.Is6DigitDisplay = Device_Config.Is6DigitDisplay
        Open_Screen(Annunciators)
    End Sub

    Private Sub AuxInput_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuxInput_Menu.Click
        Open_Screen(AuxInput)
    End Sub

    Private Sub DigitalInput_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigitalInput_Menu.Click
        Open_Screen(DigitalInput)
    End Sub

    Private Sub ProcessLinearization_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessLinearization_Menu.Click
        Open_Screen(ProcessLinearizationForm)
    End Sub

    Private Sub TCal_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCal_Menu.Click
        Open_Screen(TCalForm)
    End Sub

    Private Sub Tare_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tare_Menu.Click
        Open_Screen(TareSettingForm)
    End Sub

    Private Sub Comms_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comms_Menu.Click
        Open_Screen(Comms)
    End Sub

    Private Sub Miscellaneous_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Miscellaneous_Menu.Click
        Open_Screen(Miscellaneous)
    End Sub

    Private Sub Simulator_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_Menu.Click
        Open_Screen(Simulator)
    End Sub
#End Region

#Region "Tools menu"
    Private Sub Charting_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Charting_Menu.Click
        ' One chart at a time; Charting clears Charting_Active when it is disposed.
        Charting_Active = True
        Open_Screen(Charting)
    End Sub

    Private Sub Manual_Control_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Manual_Control_Menu.Click
        Open_Screen(Manual_Control)
    End Sub

    Private Sub TimerEntry_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEntry_Menu.Click
        ' A new timer entry dialog is created on each click and shown modally.
        Dim Entry As New TimerEntry
        Entry.ShowDialog(Me)
    End Sub

    Private Sub Password_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Password_Menu.Click
        ' The shared password dialog is modal, so the main window waits until it closes.
        System_Password.ShowDialog(Me)
    End Sub
#End Region

#Region "Production menu"
    ''' <summary>
    ''' The production entries can only be reached after Enable_Extensions(True) has enabled
    ''' Production_Menu.
    ''' </summary>
    Private Sub Features_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Features_Menu.Click
        Open_Screen(Features)
    End Sub

    Private Sub I2C_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I2C_Menu.Click
        Open_Screen(I2CForm)
    End Sub

    Private Sub Modbus_Interface_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modbus_Interface_Menu.Click
        Open_Screen(Modbus_Interface)
    End Sub

    Private Sub Output_Config_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Config_Menu.Click
        Open_Screen(Output_Config)
    End Sub

    Private Sub SmartOutput_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmartOutput_Menu.Click
        Open_Screen(SmartOutput_Interface)
    End Sub

    Private Sub Output_Test_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Test_Menu.Click
        Open_Screen(Test)
    End Sub
#End Region

End Class

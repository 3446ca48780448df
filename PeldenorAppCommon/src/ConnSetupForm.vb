' Presents a connection dialog that gathers connection type, protocol, port and device address,
' seeds every control from My.Settings on Load, and on Connect builds serial, TCP or USB
' parameters for DeviceProxy. A connection counts as made only when the caller-supplied
' DeviceChecker confirms it. Settings may then be saved, and the form closes with DialogResult OK.
' The connection-type combo decides which group boxes show and which protocols the bound protocol
' list offers. The protocol combo in turn writes a default TCP port. With AutoConnect saved, Load
' runs the Connect handler itself.
Imports Peldenor.Sensor
Imports Peldenor.Sensor.CommLib
Imports System.ComponentModel
Imports System.IO.Ports

Public Class ConnSetupForm

  ''' <summary>
  ''' Set True only when the offline connection type is chosen, so the caller can read it after the
  ''' dialog closes.
  ''' </summary>
  Public Property OfflineMode As Boolean

  ''' <summary>
  ''' Must be set before any connect attempt other than offline; btnConnect_Click throws and shows
  ''' the message when it is missing.
  ''' </summary>
  Public Property DeviceChecker As IDeviceChecker

  ''' <summary>
  ''' When True, a protocol change leaves the port box as it is.
  ''' </summary>
  Public Property ViewOnly As Boolean

  Public Property RunInHost As Boolean

  ''' <summary>
  ''' A BindingList, so the Insert and Remove calls made when the connection type changes show up in
  ''' the bound protocol combo at once. If the caller leaves it Nothing, Load supplies Modbus and
  ''' HART.
  ''' </summary>
  Public Property SupportedProtcols As BindingList(Of ProtocolType)

  Public Property SupportedConnections As List(Of ConnectionType)

  Public Property SelectedProtocol As ProtocolType

  ''' <summary>
  ''' Mirrors cbConnectionType.SelectedItem through that combo's change handler; btnConnect_Click
  ''' reads it to choose the parameter type.
  ''' </summary>
  Public Property SelectedConnectionType As ConnectionType

  Public Property EnableAutoRefreh As Boolean

  ''' <summary>
  ''' -1 means the caller set no address, and Load then takes the saved one.
  ''' </summary>
  Public Property DeviceAddress As Integer

  ''' <summary>
  ''' The getter reports whether the force-RTU checkbox is visible, not whether it is checked.
  ''' Clearing it also unchecks the box, so a hidden box does not leave ForceChannel armed.
  ''' </summary>
  Public Property Force_RTU As Boolean
    Get
      Return chbForceModbusRTU.Visible
    End Get
    Set(value As Boolean)
      If value Then
        chbForceModbusRTU.Visible = True
        chbForceModbusRTU.Enabled = True
      Else
        chbForceModbusRTU.Visible = False
        chbForceModbusRTU.Enabled = False
        chbForceModbusRTU.Checked = False
      End If
    End Set
  End Property

  ''' <summary>
  ''' don't remove
  ''' </summary>
  ''' <remarks></remarks>
  Public Structure CommandItems
    Public CommandValue As Integer
    Public CommandName As String

    ''' <summary>
    ''' Lets a list control show CommandName when items of this structure are added to it.
    ''' </summary>
    Public Overrides Function ToString() As String
      ToString = CommandName
    End Function
  End Structure

  ''' <summary>
  ''' Holds the chosen port name: set from settings, from the AvailablePorts selection and by USB
  ''' discovery, then used for serial and USB parameters and by ForceChannel.
  ''' </summary>
  Private Comm_Port As String
  Private Shared LogMessages As BindingList(Of ModbusLogEntry)

  Public Sub New()
    InitializeComponent()
    OfflineMode = False
    ViewOnly = False
    RunInHost = False
    DeviceAddress = -1
  End Sub

  Private Sub ConnSetupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    chbAutoUsb.Checked = My.Settings.AutoUsb
    BaudRate_Select.Items.AddRange(New Object() {1200, 2400, 4800, 9600, 19200, 57600, 115200})
    BaudRate_Select.SelectedItem = My.Settings.BaudRate

    Parity_Select.Items.AddRange(New Object() {Ports.Parity.Even, Ports.Parity.Mark, Ports.Parity.None, Ports.Parity.Odd, Ports.Parity.Space})
    Parity_Select.SelectedItem = My.Settings.Parity

    DataBits_Select.Items.AddRange(New Object() {7, 8})
    DataBits_Select.SelectedItem = My.Settings.DataBits

    StopBits_Select.Items.AddRange(New Object() {Ports.StopBits.None, Ports.StopBits.One, Ports.StopBits.Two, Ports.StopBits.OnePointFive})
    StopBits_Select.SelectedItem = My.Settings.StopBits

    Comm_Port = My.Settings.Comm_Port
    AvailablePorts.SelectedItem = Comm_Port
    chbAutoReconnect.Checked = My.Settings.AutoConnect

    If DeviceAddress = -1 Then
      DeviceAddress = My.Settings.Device_Address
    End If
    NumDeviceAddress.Value = DeviceAddress


    RefreshPorts()

    cbProtocol.DropDownStyle = ComboBoxStyle.DropDownList
    If SupportedProtcols Is Nothing Then
      SupportedProtcols = New ComponentModel.BindingList(Of ProtocolType)
      SupportedProtcols.Add(ProtocolType.Modbus)
      SupportedProtcols.Add(ProtocolType.HART)
    End If
    cbProtocol.DataSource = SupportedProtcols
    cbProtocol.SelectedItem = [Enum].Parse(GetType(ProtocolType), My.Settings.Protocol)

    cbConnectionType.DropDownStyle = ComboBoxStyle.DropDownList
    If SupportedConnections Is Nothing Then
      SupportedConnections = New List(Of ConnectionType)
      SupportedConnections.Add(ConnectionType.USB)
      SupportedConnections.Add(ConnectionType.Serial)
      SupportedConnections.Add(ConnectionType.TCPIP)
      SupportedConnections.Add(ConnectionType.OfflineMode)
    End If
    ' Binding raises cbConnectionType_SelectedIndexChanged, which sets SelectedConnectionType,
    ' shows the matching group boxes and reshapes the protocol list before the checks below read
    ' them.
    cbConnectionType.DataSource = SupportedConnections
    cbConnectionType.SelectedItem = [Enum].Parse(GetType(ConnectionType), My.Settings.ConnectionType)
    ' Force RTU is offered only for USB with a hand-picked port, since auto discovery chooses the
    ' port itself.
    chbForceModbusRTU.Enabled = SelectedConnectionType = ConnectionType.USB And chbAutoUsb.Checked = False

    cbProtocol.DropDownStyle = ComboBoxStyle.DropDownList
    If SupportedProtcols Is Nothing Then
      SupportedProtcols = New ComponentModel.BindingList(Of ProtocolType)
      SupportedProtcols.Add(ProtocolType.Modbus)
      SupportedProtcols.Add(ProtocolType.ModbusTCP)
      SupportedProtcols.Add(ProtocolType.Peldenor)
      SupportedProtcols.Add(ProtocolType.HART)
    End If
    If cbConnectionType.SelectedItem <> ConnectionType.TCPIP Then
      SupportedProtcols.Remove(ProtocolType.ModbusTCP)
    End If
    cbProtocol.DataSource = SupportedProtcols
    cbProtocol.SelectedItem = [Enum].Parse(GetType(ProtocolType), My.Settings.Protocol)

    chbForceModbusRTU.Enabled = SelectedConnectionType = ConnectionType.USB And chbAutoUsb.Checked = False

    ' Restored after both combos are bound, because their change handlers write a default into
    ' Port_Box; in this order the saved port wins.
    IP_Address_Box.Text = My.Settings.IP_Address
    Port_Box.Text = My.Settings.Port

    ' When the saved settings connect, the dialog closes straight from Load and the user never
    ' sees it.
    If My.Settings.AutoConnect Then
      btnConnect_Click(Nothing, Nothing)
      If DeviceProxy.IsConnected Then
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
      End If
    End If

  End Sub

  ''' <summary>
  ''' Discover the USB Port if any is connected
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function DiscoverUsbPort() As Boolean
    ' Probes each serial port name as a USB device in turn; the first one DeviceChecker accepts
    ' becomes Comm_Port. The proxy is closed on every path, so btnConnect_Click can open it again
    ' with its own parameters.
    Dim portNames As String() = SerialPort.GetPortNames
    For i As Integer = 0 To portNames.Length - 1
      Try
        ' DeviceAddress carries the port name and EndPointAddress the numeric device address.
        Dim param As New UsbParams With {.DeviceAddress = portNames(i), .EndPointAddress = DeviceAddress}
        DeviceProxy.Init(param, SelectedProtocol)

        If DeviceChecker Is Nothing Then
          Throw New Exception("Device connection check must be specified before use the generation connection interface.")
        End If

        If DeviceChecker.CheckConnect() Then
          Comm_Port = portNames(i)
          DeviceProxy.Close()
          Return True
        Else
          DeviceProxy.Close()
        End If
      Catch ex As Exception
        DeviceProxy.Close()
      End Try
    Next

    Return False
  End Function

  Private Sub DeviceAddress_ValueChanged(sender As Object, e As EventArgs) Handles NumDeviceAddress.ValueChanged
    ' InitializeComponent's starting value must not overwrite the saved address before Load reads it.
    If Not IsHandleCreated Then Return
    ' Wraps at the ends: below 0 becomes 255, above 255 becomes 0. Setting Value raises this
    ' handler again, which then stores the in-range value.
    If NumDeviceAddress.Value < 0 Then
      NumDeviceAddress.Value = 255
    End If

    If NumDeviceAddress.Value > 255 Then
      NumDeviceAddress.Value = 0
    End If
    ' Updates the in-memory setting on every change, so a later Load in the same session that
    ' finds DeviceAddress at -1 starts from this value.
    My.Settings.Device_Address = Convert.ToInt32(NumDeviceAddress.Value)
    DeviceAddress = My.Settings.Device_Address
  End Sub

  Private Sub RefreshPortList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshPortList.Click
    RefreshPorts()
  End Sub

  Private Sub RefreshPorts()
    ' Rebuilt from scratch each time, so unplugged ports drop out.
    AvailablePorts.Text = ""
    AvailablePorts.Items.Clear()

    Dim portNames As String() = Ports.SerialPort.GetPortNames()
    For Each portName As String In portNames
      AvailablePorts.Items.Add(portName)
    Next

    If AvailablePorts.Items.Count = 0 Then
      ' A placeholder so the box is not empty; it is not selected here.
      AvailablePorts.Items.Add("<none>")

    Else
      If String.IsNullOrEmpty(My.Settings.Comm_Port) Then
        ' With no saved port, the last listed one is picked, e.g. COM1 and COM3 give COM3.
        AvailablePorts.SelectedIndex = portNames.Length - 1
      Else
        Comm_Port = My.Settings.Comm_Port
        ' When the saved port is absent, IndexOf returns -1 and no port is selected, while
        ' Comm_Port still holds the saved name.
        AvailablePorts.SelectedIndex = AvailablePorts.Items.IndexOf(Comm_Port)
      End If

    End If
  End Sub

  'Don't save settings until the connection had been confirmed.
  Private Sub SaveSettings()
    ' Nothing is written unless auto-save is ticked; the callers run this only after DeviceChecker
    ' confirmed the connection.
    If chbAutoSaveSettings.Checked Then
      My.Settings.Device_Address = Convert.ToInt32(NumDeviceAddress.Value)
      My.Settings.AutoUsb = chbAutoUsb.Checked
      My.Settings.IP_Address = IP_Address_Box.Text
      My.Settings.Port = Port_Box.Text
      My.Settings.BaudRate = BaudRate_Select.SelectedItem
      My.Settings.Parity = Parity_Select.SelectedItem
      My.Settings.DataBits = DataBits_Select.SelectedItem
      My.Settings.StopBits = StopBits_Select.SelectedItem
      My.Settings.Device_Address = Convert.ToInt32(NumDeviceAddress.Value)

      My.Settings.Protocol = CStr(cbProtocol.SelectedItem)
      My.Settings.ConnectionType = CStr(cbConnectionType.SelectedItem)

      My.Settings.AutoConnect = chbAutoReconnect.Checked

      ' An empty string is stored when no port is selected, and RefreshPorts treats that as "pick
      ' the last port".
      If AvailablePorts.Items.Count > 0 And AvailablePorts.SelectedItem IsNot Nothing Then
        My.Settings.Comm_Port = AvailablePorts.SelectedItem
      Else
        My.Settings.Comm_Port = ""
      End If

      My.Settings.Save()
    End If
  End Sub

  Private Sub chbAutoUsb_CheckedChanged(sender As Object, e As EventArgs) Handles chbAutoUsb.CheckedChanged
    ' Auto discovery chooses the port itself, so manual port selection is locked while it is on.
    AvailablePorts.Enabled = Not chbAutoUsb.Checked
    RefreshPortList.Enabled = Not chbAutoUsb.Checked
    chbForceModbusRTU.Enabled = SelectedConnectionType = ConnectionType.USB And chbAutoUsb.Checked = False
  End Sub

  Private Sub AvailablePorts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AvailablePorts.SelectedIndexChanged
    Comm_Port = AvailablePorts.SelectedItem
  End Sub

  ''' <summary>
  ''' Opens Comm_Port with SerialPort's default line settings, not the baud, parity and bits chosen
  ''' in the form, and sends two command strings to the device. Open or write errors are swallowed,
  ''' so a failed attempt only shows up as the later connection check failing.
  ''' </summary>
  Private Sub ForceChannel()
    Dim init2000Str = "*W320 10000"
    Dim changeRegister2000Str = ":0106060E0000E5"    'force modbus rtu
    Dim multiBR As SerialPort

    multiBR = New SerialPort(Comm_Port)

    Try
      multiBR.Open()
      multiBR.Write(init2000Str & vbCr)
      multiBR.Write(changeRegister2000Str + " ... ")
    Catch ex As Exception
    End Try

    If multiBR.IsOpen = True Then multiBR.Close()
  End Sub

  Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
    DeviceAddress = Convert.ToInt32(NumDeviceAddress.Value)
    Dim param As CommParams = Nothing

    ' Each branch builds its own parameter subtype. Offline returns at once without touching
    ' DeviceChecker. A bad TCP port or a failed USB discovery returns with a message before any
    ' connect attempt. Serial gets a command timeout of 5000, TCP and USB 1000.
    Select Case SelectedConnectionType
      Case ConnectionType.OfflineMode
        Me.OfflineMode = True
        DeviceProxy.OfflineMode = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        Return
      Case ConnectionType.Serial
        Dim serialParam As New SerialCommParams
        serialParam.EndPointAddress = Convert.ToInt32(NumDeviceAddress.Value)
        serialParam.BaudRate = BaudRate_Select.SelectedItem
        serialParam.DataBits = DataBits_Select.SelectedItem
        serialParam.Parity = Parity_Select.SelectedItem
        serialParam.StopBits = StopBits_Select.SelectedItem
        serialParam.DeviceAddress = Comm_Port
        serialParam.CommandTimeout = 5000

        param = serialParam

      Case ConnectionType.TCPIP
        Dim TcpParam As New TCPCommParams
        TcpParam.DeviceAddress = IP_Address_Box.Text
        TcpParam.EndPointAddress = Convert.ToInt32(NumDeviceAddress.Value)
        Dim portNumber As Integer
        If Not Integer.TryParse(Port_Box.Text, portNumber) Then
          MessageBox.Show("Port must be a whole number.")
          Return
        End If
        TcpParam.Port = portNumber
        TcpParam.CommandTimeout = 1000
        param = TcpParam

      Case ConnectionType.USB
        If chbAutoUsb.Checked Then
          If Not DiscoverUsbPort() Then
            MessageBox.Show("No device is connected via USB, please connect it to a USB port and try again")
            Return
          End If
        Else
          'when the port is specified, try to force it if applicable
          If chbForceModbusRTU.Checked And chbForceModbusRTU.Enabled Then
            ForceChannel()
          End If
        End If

        Dim usbparam As New UsbParams
        usbparam.EndPointAddress = Convert.ToInt32(NumDeviceAddress.Value)
        ' After auto discovery, Comm_Port holds the discovered port.
        usbparam.DeviceAddress = Comm_Port
        usbparam.CommandTimeout = 1000
        param = usbparam

    End Select

    DeviceProxy.OfflineMode = False

    Try

      If DeviceChecker Is Nothing Then
        Throw New Exception("Device connection check must be specified before use the generation connection interface.")
      End If

      DeviceProxy.Init(param, SelectedProtocol)

      ' Only a positive CheckConnect counts as success; settings are saved before the dialog
      ' closes with OK.
      If DeviceChecker.CheckConnect Then
        SaveSettings()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
      Else
        DeviceProxy.Close()

        ' A second chance for USB: force the channel, initialise again with the same parameters
        ' and check once more. Unlike the earlier force, this runs whenever the box is checked,
        ' with or without auto USB.
        If chbForceModbusRTU.Checked And SelectedConnectionType = ConnectionType.USB Then
          ForceChannel()
          DeviceProxy.Init(param, SelectedProtocol)
          If DeviceChecker.CheckConnect Then
            SaveSettings()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Return
          Else
            MessageBox.Show("Unable to connect. Please check if the device is turned on or parameters are correct. if it is connected using TCP, Please check your connection, make sure Modbus RTU is selected on device and ModbusTCP is selected on device webpage.")
          End If
        Else
          MessageBox.Show("Unable to connect. Please check if the device is turned on or parameters are correct. if it is connected using TCP, Please check your connection, make sure Modbus RTU is selected on device and ModbusTCP is selected on device webpage.")
        End If

      End If
    Catch ex As Exception
      MessageBox.Show(ex.Message)
      DeviceProxy.Close()
    End Try
  End Sub

  Private Sub cbProtocol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbProtocol.SelectedIndexChanged
    ' ModbusTCP defaults the port to 502 and every other protocol to 2000.
    If (cbProtocol.SelectedItem = ProtocolType.ModbusTCP) And (ViewOnly = False) Then
      Port_Box.Text = 502
    ElseIf ViewOnly = False Then
      Port_Box.Text = 2000
    End If
    SelectedProtocol = cbProtocol.SelectedItem
  End Sub

  Private Sub cbConnectionType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbConnectionType.SelectedIndexChanged
    SelectedConnectionType = cbConnectionType.SelectedItem
    ' Serial and USB share the port group; only Serial shows the line settings.
    gbComm.Visible = SelectedConnectionType = ConnectionType.Serial Or SelectedConnectionType = ConnectionType.USB
    gbSerial.Visible = SelectedConnectionType = ConnectionType.Serial
    gbTcp.Visible = SelectedConnectionType = ConnectionType.TCPIP
    lbOffline.Visible = SelectedConnectionType = ConnectionType.OfflineMode

    ' TCP/IP offers ModbusTCP in place of Modbus and Peldenor; other connection types do the
    ' reverse. HART is never touched. Inserting at index 0 puts Peldenor first.
    If cbConnectionType.SelectedItem <> ConnectionType.TCPIP Then
      ' Example: starting from Modbus, HART and switching to TCP/IP gives ModbusTCP, HART;
      ' switching back to Serial inserts Modbus, then Peldenor, at the front and removes
      ' ModbusTCP, giving Peldenor, Modbus, HART.
      If SupportedProtcols.Contains(ProtocolType.Modbus) <> True Then
        SupportedProtcols.Insert(0, ProtocolType.Modbus)
      End If
      If SupportedProtcols.Contains(ProtocolType.Peldenor) <> True Then
        SupportedProtcols.Insert(0, ProtocolType.Peldenor)
      End If
      SupportedProtcols.Remove(ProtocolType.ModbusTCP)
    Else
      If SupportedProtcols.Contains(ProtocolType.ModbusTCP) <> True Then
        SupportedProtcols.Insert(0, ProtocolType.ModbusTCP)
      End If
      SupportedProtcols.Remove(ProtocolType.Modbus)
      SupportedProtcols.Remove(ProtocolType.Peldenor)
    End If


    If cbConnectionType.SelectedItem = ConnectionType.USB Then
      chbForceModbusRTU.Enabled = True
    Else
      chbForceModbusRTU.Enabled = False
    End If

    ' Reselects the saved protocol after the list was reshaped; this can raise
    ' cbProtocol_SelectedIndexChanged, which rewrites Port_Box with that protocol's default.
    cbProtocol.SelectedItem = [Enum].Parse(GetType(ProtocolType), My.Settings.Protocol)
    gbProtocol.Enabled = SelectedConnectionType <> ConnectionType.OfflineMode

    ' BringToFront puts the TCP group on top of the z-order so no overlapping control hides it.
    If gbTcp.Visible Then
      gbTcp.BringToFront()
    End If

  End Sub


End Class

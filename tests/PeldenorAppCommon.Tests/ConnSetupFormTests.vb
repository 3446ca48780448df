Imports DeviceStandIn
Imports Peldenor.Sensor.CommLib

Public Class ConnSetupFormTests
    Inherits AppCommonTest

    Private Shared Function Open() As ConnSetupForm
        ' The RegisterChecker is used as the dialog's DeviceChecker.
        Dim form As New ConnSetupForm With {.DeviceChecker = New RegisterChecker()}
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub TcpConnect_SavesTheSettings_WhichComeBackOnReopen()
        Using device As New TcpServer(), modal As New ModalDriver()
            device.Start(0)
            Dim form = Open()
            form.cbConnectionType.SelectedItem = ConnectionType.TCPIP
            form.cbProtocol.SelectedItem = ProtocolType.ModbusTCP
            form.IP_Address_Box.Text = "127.0.0.1"
            ' The port was assigned by the OS when the server started on port 0.
            form.Port_Box.Text = device.Port
            form.NumDeviceAddress.Value = 7
            form.btnConnect.PerformClick()

            Assert.Empty(modal.Messages)
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.True(DeviceProxy.IsConnected)
            Assert.Equal(ConnectionType.TCPIP, DeviceProxy.ProxyInstance.CommType)

            ' Reload drops the in-memory settings, so the reopened form reads only what was saved.
            Settings.Reload()
            Dim again = Open()
            Assert.Equal(ConnectionType.TCPIP, again.SelectedConnectionType)
            Assert.Equal(ProtocolType.ModbusTCP, again.SelectedProtocol)
            Assert.Equal("127.0.0.1", again.IP_Address_Box.Text)
            Assert.Equal(CStr(device.Port), again.Port_Box.Text)
            ' 7D is a Decimal literal, matching the type of NumericUpDown.Value.
            Assert.Equal(7D, again.NumDeviceAddress.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SerialConnect_TalksRtuThroughThePtyPair()
        Using device As New SerialStandIn("/dev/ttyUSB8"), modal As New ModalDriver()
            ' The preset value proves the later read travelled over the serial link.
            device.Server.Bank.Set(512, 1234US)
            Dim form = Open()
            form.cbConnectionType.SelectedItem = ConnectionType.Serial
            form.AvailablePorts.SelectedItem = device.PortName
            form.btnConnect.PerformClick()

            Assert.Empty(modal.Messages)
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.IsType(Of SerialCommParams)(DeviceProxy.ProxyInstance.CommunicationParams)
            Assert.Equal(1234US, DeviceProxy.ControllerInstance.ReadIntValue(512))
        End Using
    End Sub

    <Fact>
    Public Sub UsbAutoDiscover_FindsThePortTheDeviceAnswersOn()
        Using device As New SerialStandIn("/dev/ttyUSB9"), modal As New ModalDriver()
            Dim form = Open()
            form.cbConnectionType.SelectedItem = ConnectionType.USB
            form.chbAutoUsb.Checked = True
            form.btnConnect.PerformClick()

            Assert.Empty(modal.Messages)
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.IsType(Of UsbParams)(DeviceProxy.ProxyInstance.CommunicationParams)
            ' For USB the DeviceAddress holds the port name that was found.
            Assert.Equal(device.PortName, DeviceProxy.ProxyInstance.CommunicationParams.DeviceAddress)
        End Using
    End Sub

    <Fact>
    Public Sub UsbWithForceModbusRtuTickedAsTheDialogOpens_ConnectsAndReadsTheDevice()
        Using device As New SerialStandIn("/dev/ttyUSB9"), modal As New ModalDriver()
            device.Server.Bank.Set(512, 4321US)
            Dim form = Open()
            form.cbConnectionType.SelectedItem = ConnectionType.USB
            form.AvailablePorts.SelectedItem = device.PortName
            ' Checks that the box is ticked and enabled when the dialog opens, without the test
            ' setting it.
            Assert.True(form.chbForceModbusRTU.Checked AndAlso form.chbForceModbusRTU.Enabled)
            form.btnConnect.PerformClick()

            Assert.Empty(modal.Messages)
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.Equal(4321US, DeviceProxy.ControllerInstance.ReadIntValue(512))
        End Using
    End Sub

    <Fact>
    Public Sub WrongAddress_EndsInTheDialogsMessage_AndClosesTheLink()
        Using device As New SerialStandIn("/dev/ttyUSB9"), modal As New ModalDriver()
            Dim form = Open()
            form.cbConnectionType.SelectedItem = ConnectionType.USB
            form.AvailablePorts.SelectedItem = device.PortName
            form.chbForceModbusRTU.Checked = False
            form.NumDeviceAddress.Value = 5
            form.btnConnect.PerformClick()

            Assert.NotEqual(DialogResult.OK, form.DialogResult)
            ' Exactly one message: the failed connect reports once.
            Assert.Single(modal.Messages)
            ' After a failed connect the link is torn down and no proxy is left.
            Assert.Null(DeviceProxy.ProxyInstance)
        End Using
    End Sub

    <Fact>
    Public Sub Offline_ClosesTheDialogWithoutALink()
        ' No device or ModalDriver is needed, since offline mode opens no link.
        Dim form = Open()
        form.cbConnectionType.SelectedItem = ConnectionType.OfflineMode
        form.btnConnect.PerformClick()

        Assert.Equal(DialogResult.OK, form.DialogResult)
        Assert.True(form.OfflineMode)
        Assert.True(DeviceProxy.OfflineMode)
        ' Offline mode sets the flag but creates no proxy.
        Assert.Null(DeviceProxy.ProxyInstance)
    End Sub
End Class

Imports DeviceStandIn
Imports Peldenor.Sensor.Platinum

Public Class DeviceProxyTests
    Inherits AppCommonTest

    <Fact>
    Public Sub ControllerInstance_OfflineIsTheVirtualController_WithoutLinkOrOfflineIsNothing()
        ' The base class constructor has already closed any link and turned offline mode off, so
        ' with no Init there is no controller.
        Assert.Null(DeviceProxy.ControllerInstance)

        ' Turning on offline mode alone is enough for ControllerInstance to return a
        ' VirtualPlatinum. No Init call is needed.
        DeviceProxy.OfflineMode = True
        Dim controller = DeviceProxy.ControllerInstance
        Assert.IsType(Of VirtualPlatinum)(controller)
        controller.WriteIntValue(768, 42US)
        ' This read goes through a second ControllerInstance call, so it proves that the value
        ' written through the first call is kept between calls.
        Assert.Equal(42US, DeviceProxy.ControllerInstance.ReadIntValue(768))
        ' In offline mode there is no I2C handle, even though a controller exists.
        Assert.Null(DeviceProxy.I2CInstance)
    End Sub

    <Fact>
    Public Sub InitReconnectClose_OnlineHandlesTalkOverTheLink()
        Using device As New TcpServer()
            ' Port 0 lets the server pick a free port, and ConnectTcp then reads that port back
            ' from device.Port.
            device.Start(0)
            ConnectTcp(device)

            Dim controller = DeviceProxy.ControllerInstance
            Assert.IsNotType(Of VirtualPlatinum)(controller)
            controller.WriteIntValue(768, 4660US)
            ' The value shows up in the server's register bank, which proves the controller writes
            ' over the TCP link.
            Assert.Equal(4660US, device.Bank.Get(768))
            ' The I2C handle is built over the same proxy object that DeviceProxy exposes.
            Assert.Same(DeviceProxy.ProxyInstance, CType(DeviceProxy.I2CInstance, Peldenor.Sensor.SmartSensor.I2CModbus).Proxy)
            Assert.NotNull(DeviceProxy.SmartSensorInstance)

            Dim first = DeviceProxy.ProxyInstance
            ' Reconnect disconnects the old proxy and replaces it. Register 768 still reads 4660
            ' because the value lives in the server, not in the proxy.
            DeviceProxy.Reconnect()
            Assert.False(first.IsConnected)
            Assert.NotSame(first, DeviceProxy.ProxyInstance)
            Assert.Equal(4660US, DeviceProxy.ControllerInstance.ReadIntValue(768))

            DeviceProxy.Close()
            Assert.False(DeviceProxy.IsConnected)
            ' After Close, ControllerInstance goes back to Nothing, the same as before Init.
            Assert.Null(DeviceProxy.ControllerInstance)
        End Using
    End Sub
End Class

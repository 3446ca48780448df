''' <summary>
''' Keeps one shared communication proxy and lazily builds controller, I2C and smart-sensor wrappers
''' on top of it, caching each on first access. Init closes any previous connection, creates the
''' proxy through the device factory and stores the parameters and protocol so Reconnect can repeat
''' that creation. Close disposes and clears the cached objects, so the next property access
''' rebuilds the wrappers against the current proxy.
''' </summary>
Public Class DeviceProxy


    Private Shared _proxy As Sensor.CommunicationProxy
    Private Shared _controller As Sensor.Platinum.PlatinumController
    Private Shared _i2c As Sensor.SmartSensor.II2CInterface
    Private Shared _smartSensor As Sensor.SmartSensor.SmartSensor
    Private Shared _param As Sensor.CommLib.CommParams
    Private Shared _protocol As Sensor.ProtocolType
    ''' <summary>
    ''' Read only by ControllerInstance, and only when no proxy exists.
    ''' </summary>
    Private Shared _OfflineMode As Boolean

    Public Shared Property OfflineMode() As Boolean
        Get
            Return _OfflineMode
        End Get
        Set(ByVal value As Boolean)
            _OfflineMode = value
        End Set
    End Property

    Public Shared ReadOnly Property ProxyInstance() As Sensor.CommunicationProxy
        Get
            Return _proxy
        End Get
    End Property

    Public Shared ReadOnly Property ControllerInstance() As Sensor.Platinum.PlatinumController
        Get
            ' Checks run in order: cached controller, then a new one bound to the proxy, then a
            ' virtual one in offline mode, otherwise Nothing. A virtual controller stays cached
            ' until Close or Init clears it.
            If _controller IsNot Nothing Then
                Return _controller
            ElseIf _proxy IsNot Nothing Then
                _controller = New Sensor.Platinum.PlatinumController()
                _controller.Proxy = _proxy
                _controller.Settings.CommParams = _proxy.CommunicationParams
                Return _controller
            ElseIf DeviceProxy.OfflineMode Then
                _controller = New Sensor.Platinum.VirtualPlatinum()
                Return _controller

            Else
                Return Nothing
            End If

        End Get
    End Property

    Public Shared ReadOnly Property I2CInstance() As Sensor.SmartSensor.I2CBaseClass
        Get
            If (_i2c IsNot Nothing) Then
                Return _i2c
            ElseIf (_proxy IsNot Nothing) Then
                Dim i2c As New Sensor.SmartSensor.I2CModbus
                i2c.Proxy = _proxy
                _i2c = i2c
                Return _i2c
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Shared ReadOnly Property SmartSensorInstance() As Sensor.SmartSensor.SmartSensor
        Get
            If (_smartSensor IsNot Nothing) Then
                Return _smartSensor
            ElseIf (_proxy IsNot Nothing) Then
                _smartSensor = New Sensor.SmartSensor.SmartSensor(_proxy)
                Return _smartSensor
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Shared ReadOnly Property IsConnected() As Boolean
        Get
            If _proxy Is Nothing Then
                Return False
            End If
            Return _proxy.IsConnected
        End Get
    End Property

    ''' <summary>
    ''' Close runs first so wrappers bound to an old proxy are disposed before the new proxy
    ''' replaces it.
    ''' </summary>
    Public Shared Sub Init(ByRef param As Sensor.CommLib.CommParams, ByVal protocol As Sensor.ProtocolType)
        Close()
        _proxy = Sensor.DeviceFactory.CreateProxy(param, protocol)
        _protocol = protocol
        _param = param
    End Sub

    Public Shared Sub Reconnect()

        ' Reuses the parameters and protocol stored by Init, so Init must have run first.
        Close()
        _proxy = Sensor.DeviceFactory.CreateProxy(_param, _protocol)

    End Sub

    Public Shared Sub Close()
        ' Wrappers are disposed before the proxy they use, and the I2C object is dropped without
        ' being disposed.
        If (Not IsNothing(_controller)) Then _controller.Dispose()
        If (Not IsNothing(_smartSensor)) Then _smartSensor.Dispose()
        If (Not IsNothing(_proxy)) Then _proxy.Dispose()
        _smartSensor = Nothing
        _i2c = Nothing
        _controller = Nothing
        _proxy = Nothing
    End Sub

End Class

''' <summary>
''' Contract for an object that reports whether a device connection check succeeds.
''' </summary>
Public Interface IDeviceChecker
    Function CheckConnect() As Boolean
End Interface

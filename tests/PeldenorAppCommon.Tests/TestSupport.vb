Imports DeviceStandIn

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The device check the program's main form supplies to the connect dialog, cut to one read of
''' register 512 through the shared controller; a read that fails throws to the dialog.
''' </summary>
Friend Class RegisterChecker
    Implements IDeviceChecker

    Public Function CheckConnect() As Boolean Implements IDeviceChecker.CheckConnect
        DeviceProxy.ControllerInstance.ReadIntValue(512)
        Return True
    End Function
End Class

''' <summary>
''' Each test starts with no link, online mode and the default settings, and ends with its forms
''' closed and the link closed.
''' </summary>
Public MustInherit Class AppCommonTest
    Implements IDisposable

    Friend Shared ReadOnly Property Settings As Global.Peldenor.App.Common.My.MySettings
        Get
            Return Global.Peldenor.App.Common.My.MySettings.Default
        End Get
    End Property

    Protected Sub New()
        DeviceProxy.Close()
        DeviceProxy.OfflineMode = False
        Settings.Reset()
    End Sub

    Protected Shared Sub ConnectTcp(device As TcpServer)
        DeviceProxy.Init(New CommLib.TCPCommParams With {.DeviceAddress = "127.0.0.1", .Port = device.Port}, ProtocolType.ModbusTCP)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        DeviceProxy.Close()
    End Sub
End Class

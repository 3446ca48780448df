Public Class ProjectFileTests

    ''' <summary>
    ''' File > Save Project against the device stand-in writes the header and the registers; File >
    ''' Open Project of that file offline puts the saved values into VirtualPlatinum and leaves the
    ''' run mode at 1.
    ''' </summary>
    <Fact>
    Public Sub SaveProjectOnline_OpenProjectOffline_GivesBackTheSavedValues()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim name = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Dim main As Platinum.Form1 = Global.Platinum.My.MyProject.Forms.Form1
        Using device As New DeviceStandIn.TcpServer(), modal As New ModalDriver()
            ' Port 0 lets the system pick a free port, which device.Port then reports to Init.
            device.Start(0)
            device.Bank.Set(&H249, 3)                     ' DISPLAY_UNITS
            device.Bank.Write(&H2E2, {&H437AUS, &H8000US}) ' SETPOINT_1 = 250.5
            device.Bank.Write(&H26C, {0US, 120US})         ' RAMP_TIME, a segment record
            DeviceProxy.Init(New Peldenor.Sensor.CommLib.TCPCommParams With {.DeviceAddress = "127.0.0.1", .Port = device.Port}, Peldenor.Sensor.ProtocolType.ModbusTCP)
            Try
                main.Show()
                ' Set before either menu click, since the driver's timer fills each file dialog
                ' with this name.
                modal.FileName = name
                main.Save_Project_Menu.PerformClick()
                DeviceProxy.Close()
                DeviceProxy.OfflineMode = True
                main.Open_Project_Menu.PerformClick()

                Assert.Equal({"%Platinum", "%File" & vbTab & name, "%Device_ID" & vbTab & "00000000"}, File.ReadLines(name).Take(3))
                Assert.Contains("%Profile" & vbTab & "99", File.ReadLines(name))
                Dim offline = DeviceProxy.ControllerInstance
                Assert.Equal(3US, offline.ReadIntValue(&H249))
                Assert.Equal(250.5F, offline.ReadFloatValue(&H2E2))
                Assert.Equal(120UI, offline.ReadLongValue(&H26C))
                Assert.Equal(1US, offline.ReadIntValue(&H240))
                Assert.Empty(modal.Messages)
            Finally
                main.Close()
                DeviceProxy.Close()
                DeviceProxy.OfflineMode = False
                File.Delete(name)
            End Try
        End Using
    End Sub

End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ''' <summary>
    ''' The start path as My.Application runs it: the main form's default instance is shown, loads
    ''' the register database, finds the offline link and shows the device; the Setpoints menu entry
    ''' then opens its screen, which shows what the device holds.
    ''' </summary>
    <Fact>
    Public Sub MainForm_StartsOffline_AndMenuOpensSetpoints()
        ' Database.txt is read from the working directory, as when the program starts in its folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        DeviceProxy.OfflineMode = True
        DeviceProxy.ControllerInstance.WriteFloatValue(&H2E2, 12.5F)
        Dim main As Platinum.Form1 = Global.Platinum.My.MyProject.Forms.Form1
        Try
            main.Show()
            Application.DoEvents()

            Assert.True(Platinum.FileIO.Configuration_Database.ContainsKey("SETPOINT_1"))
            Assert.Equal("Offline", main.Connection_Display.Text)
            Assert.Equal("ID 00000000", main.Device_ID_Display.Text)
            Assert.False(main.Production_Menu.Enabled)

            main.Setpoints_Menu.PerformClick()
            Application.DoEvents()

            Dim screen As Platinum.Setpoints = Global.Platinum.My.MyProject.Forms.Setpoints
            Assert.True(screen.Visible)
            Assert.Equal(12.5D, screen.Setpoint_1_Value.Value)
            screen.Close()
        Finally
            main.Close()
            DeviceProxy.Close()
            DeviceProxy.OfflineMode = False
        End Try
    End Sub

End Class

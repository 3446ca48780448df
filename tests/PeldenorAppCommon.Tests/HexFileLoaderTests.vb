Imports DeviceStandIn
Imports Peldenor.Sensor.SmartSensor

Public Class HexFileLoaderTests
    Inherits AppCommonTest

    ''' <summary>
    ''' Writes the given Intel HEX lines to a uniquely named temp file and returns its path. Each
    ''' test deletes the file itself.
    ''' </summary>
    Private Shared Function HexFile(ParamArray lines As String()) As String
        Dim name = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".hex")
        File.WriteAllLines(name, lines)
        Return name
    End Function

    <Fact>
    Public Sub WithNoModuleAnswering_TheIdReadFails_AndProgramDrivesTheBridge()
        ' ModalDriver is created before Show so that its timer can close the message box raised
        ' when the module's ID read fails.
        Using device As New TcpServer(), modal As New ModalDriver()
            device.Start(0)
            ConnectTcp(device)
            Dim loader As New HexFile_Loader()
            ' Selects which smart module the loader talks to over the I2C bridge.
            loader.ModuleAddress = Enum_SmartModule_Address.SMART_OUTPUT
            loader.Show()
            Assert.Contains("failed", Assert.Single(modal.Messages))

            ' Program_Enable's open-file dialog will be answered with this file: one data record,
            ' then the end-of-file record.
            modal.FileName = HexFile(":01000000AA55", ":00000001FF")
            loader.Program_Enable_Button.PerformClick()
            loader.Program_Button.PerformClick()

            ' The last bridge transfer is the status read of CONTROL on module 96, after WRITE_CMD.
            Assert.Equal(&H100US, device.Bank.Get(&H1010))
            Assert.Equal(&H6000US, device.Bank.Get(&H1011))
            Assert.Equal(1US, device.Bank.Get(&H1013))
            ' The display shows type 01, the end-of-file record, which is the last record read
            ' from the file.
            Assert.Equal("&h01", loader.Record_Type_Display.Text)
            ' Programming adds no message box beyond the one raised by the ID read on Show.
            Assert.Single(modal.Messages)
            File.Delete(modal.FileName)
        End Using
    End Sub

    <Fact>
    Public Sub BadChecksumLine_StopsTheLoadWithItsMessage()
        Using modal As New ModalDriver()
            Dim loader As New HexFile_Loader()
            loader.Show()
            ' The checksum of 01+00+00+00+AA is 55 (0x100 - 0xAB), so ending the line with 56
            ' makes it invalid.
            modal.FileName = HexFile(":01000000AA56", ":00000001FF")
            loader.Load_Button.PerformClick()

            ' The load shows the unsupported-feature message first, then stops at the bad line.
            ' The record type stays at its starting &h00.
            Assert.Equal({"This feature is not supported.", "Invalid Checksum"}, modal.Messages)
            Assert.Equal("&h00", loader.Record_Type_Display.Text)
            File.Delete(modal.FileName)
        End Using
    End Sub
End Class

Imports System.ComponentModel
Imports System.Globalization
Imports DeviceStandIn

Public Class CommunicationLogFormTests
    Inherits AppCommonTest

    <Fact>
    Public Sub LogsEachTransaction_CountsTheFailedOne_SavesAndClears()
        ' ModalDriver records message boxes and answers file dialogs, so nothing waits on a user.
        Using device As New TcpServer(), modal As New ModalDriver()
            ' Port 0 lets the operating system pick a free port.
            device.Start(0)
            ConnectTcp(device)
            Dim log As New CommunicationLogForm()
            log.Show()
            ' Baseline counts are taken first, because connecting has already logged its own
            ' transactions.
            log.RefreshTransactionWindowText()
            Dim count = CInt(log.TransCountDisplay.Text), errors = CInt(log.ErrorCountDisplay.Text)

            DeviceProxy.ControllerInstance.WriteIntValue(768, 5US)
            device.Stop()
            ' With the server stopped, this read must fail and be logged as an error.
            Assert.ThrowsAny(Of Exception)(Sub() DeviceProxy.ControllerInstance.ReadIntValue(768))
            log.RefreshTransactionWindowText()

            ' Two new transactions: the write that succeeded and the read that failed.
            Assert.Equal(count + 2, CInt(log.TransCountDisplay.Text))
            Assert.Equal(errors + 1, CInt(log.ErrorCountDisplay.Text))
            Dim entries = CType(log.dgvLogs.DataSource, BindingList(Of ModbusLogEntry))
            Assert.Equal(2, entries.Count)
            Assert.True(Date.TryParseExact(entries(0).Timestamp, "MM/dd/yyyy HH:mm:ss.fff", CultureInfo.CurrentCulture, DateTimeStyles.None, Nothing))
            ' Modbus function 06 writing register 0300 (768) with value 0005; the response echoes
            ' the same bytes.
            Assert.EndsWith("0603000005", HexDigits(entries(0).Command))
            Assert.EndsWith("0603000005", HexDigits(entries(0).Response))
            ' A failed transaction is logged with an empty response.
            Assert.Equal("", entries(1).Response)

            modal.FileName = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
            log.btnSaveTransaction.PerformClick()
            ' The file holds one line per entry, with timestamp, command and response joined by
            ' commas.
            Assert.Equal(entries.Select(Function(x) x.Timestamp & "," & x.Command & "," & x.Response), File.ReadAllLines(modal.FileName))
            Assert.Equal("Data saved to " & modal.FileName, Assert.Single(modal.Messages))
            File.Delete(modal.FileName)

            log.ClearButton.PerformClick()
            ' Clear empties the same bound list that was captured above.
            Assert.Empty(entries)
        End Using
    End Sub

    Private Shared Function HexDigits(text As String) As String
        ' Keeps only hex characters, in upper case, so separators and case in the logged text do
        ' not matter.
        Return New String(text.Where(Function(c) Uri.IsHexDigit(c)).ToArray()).ToUpperInvariant()
    End Function
End Class

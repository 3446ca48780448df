' Shows a running grid of Modbus command/response transactions, with totals of transactions and
' error responses. A communication proxy's LoggingHandler points at LogModbus, set either on load
' for DeviceProxy.ControllerInstance or through AttachToProxy. Calls that arrive on other threads
' are moved to the UI thread before an entry is added. A timer copies the counters into labels and
' scrolls the grid to the newest row. The list and counters are Shared and guarded by one lock, so
' entries outlive a form instance until Clear is pressed.
Imports System.ComponentModel
Imports Peldenor.Sensor

Public Class CommunicationLogForm
    Implements ILogger

#Region "Variables"
    ''' <summary>
    ''' The shared counters are never reset in this class, so Clear empties the grid but keeps these
    ''' totals.
    ''' </summary>
    Private Shared ErrorCount As Integer
    Private Shared TransactionCount As Integer
    ''' <summary>
    ''' The Load handler creates this list only once, and later form instances reuse it as the
    ''' grid's data source.
    ''' </summary>
    Private Shared LogMessages As BindingList(Of ModbusLogEntry)
    Private Shared ReadOnly LogLock As New Object
#End Region

#Region "UI"
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        SyncLock LogLock
            LogMessages.Clear()
        End SyncLock
    End Sub

    Private Sub btnSaveTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTransaction.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "Text file|*.txt"
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = DialogResult.OK Then
            Dim w As System.IO.StreamWriter
            ' Passing False as the append flag overwrites any existing file instead of appending
            ' to it.
            w = My.Computer.FileSystem.OpenTextFileWriter(dlg.FileName, False)

            Try
                ' The lock is held while writing, so no new entry changes the list during the
                ' enumeration.
                SyncLock LogLock
                    For Each Line In LogMessages
                        w.WriteLine(String.Format("{0},{1},{2}", Line.Timestamp, Line.Command, Line.Response))
                    Next
                End SyncLock
            Finally
                w.Close()
            End Try

            MessageBox.Show(String.Format("Data saved to {0}", dlg.FileName))
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' The whole string goes into the Timestamp column, Command and Response stay empty, and
    ''' neither counter changes.
    ''' </summary>
    Public Sub Log(ByRef str As String) Implements ILogger.Log

        SyncLock LogLock
            Dim LogEntry As New ModbusLogEntry
            LogEntry.Timestamp = str
            LogMessages.Add(LogEntry)

        End SyncLock
    End Sub

    Private Sub LogModbus(ByVal cmd As String, ByVal rsp As String)
        ' Proxy callbacks can come from worker threads, and BeginInvoke requeues this call on the
        ' UI thread without blocking the caller, so the bound list changes only there.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of String, String)(AddressOf LogModbus), cmd, rsp)
            Return
        End If

        SyncLock LogLock
            Dim LogTime As String = Date.Now.ToString("MM/dd/yyyy HH:mm:ss.fff", Globalization.CultureInfo.CurrentCulture)

            'Increment transaction count
            TransactionCount += 1

            'if we get a response of less then 3 characters, it is an error response.
            If rsp.Length <= 2 Then
                ' A response such as "01" (length 2) or an empty one counts as an error, but
                ' "0103" does not.
                ErrorCount += 1
            End If

            Dim LogEntry As New ModbusLogEntry
            LogEntry.Timestamp = LogTime
            LogEntry.Command = cmd
            LogEntry.Response = rsp

            LogMessages.Add(LogEntry)
        End SyncLock

    End Sub


    Private Sub CommunicationLogForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the current controller instance is hooked here, and other proxies use
        ' AttachToProxy.
        If DeviceProxy.ControllerInstance Is Nothing = False Then
            DeviceProxy.ControllerInstance.LoggingHandler = New TransactionLoggingHandler(AddressOf LogModbus)
        End If
        ' An existing list is kept, so reopening the form shows the earlier entries.
        If LogMessages Is Nothing Then
            LogMessages = New BindingList(Of ModbusLogEntry)
        End If
        dgvLogs.DataSource = LogMessages

        Display_Data.Checked = My.Settings.DisplayTransactions
    End Sub

    Private Sub Refresh_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Timer.Tick
        RefreshTransactionWindowText()
    End Sub

    Public Sub AttachToProxy(proxy As Peldenor.Sensor.CommunicationProxy)
        If proxy Is Nothing = False Then
            proxy.LoggingHandler = New TransactionLoggingHandler(AddressOf LogModbus)
        End If
    End Sub

    ''' <summary>
    ''' Clearing the handler stops further entries from that proxy.
    ''' </summary>
    Public Sub DetatchFromProxy(proxy As Peldenor.Sensor.CommunicationProxy)
        If proxy Is Nothing = False Then
            proxy.LoggingHandler = Nothing
        End If
    End Sub


    'should only be called on the UI Thread...
    Public Sub RefreshTransactionWindowText()
        SyncLock LogLock
            TransCountDisplay.Text = TransactionCount
            ErrorCountDisplay.Text = ErrorCount

            'repaint the data grid to reflect the latest entry.
            dgvLogs.Refresh()

            ' Sets the newest row as the first one displayed, and with a single row nothing
            ' scrolls.
            If (LogMessages.Count > 1) Then
                dgvLogs.FirstDisplayedScrollingRowIndex = LogMessages.Count - 1
            End If
        End SyncLock
    End Sub


    Private Sub CommunicationLogForm_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' The checkbox state is saved so the next Load can restore it.
        My.Settings.DisplayTransactions = Display_Data.Checked
        My.Settings.Save()

        ' Only the controller instance is unhooked here, so proxies joined through AttachToProxy
        ' keep their handler.
        If DeviceProxy.ControllerInstance Is Nothing = False Then
            DeviceProxy.ControllerInstance.LoggingHandler = Nothing
        End If

    End Sub

    Private Sub dgvLogs_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLogs.CellContentClick

    End Sub
End Class

' Samples six controller readings on a timer, plots them against time on a two-area chart and logs
' each sample as a row in a temporary CSV file that the user can save, clear or discard on close.
' Load builds the mutex, the per-series lists in ValueDic and the temp file with its header, then
' starts timerRefresh. Each tick queues Update_Process_Chart, which appends one value per series
' to ValueDic, one CSV row and one chart point. The mutex guards the file writer, which the
' update, save and clear paths all use. IsDirt records unsaved samples, and FormClosing reads it
' to decide whether to prompt before deleting the temp file.
Imports Peldenor.App.Common
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Charting

    Private Y_ScaleFactors() As Decimal = {1, 2, 5, 10, 20, 30, 40, 50, 60, 70, 80, 80, 100}
    Private X_ScaleFactors() As Decimal = {10, 20, 50, 100, 200, 500, 1000, 2000, 5000}
    Private Y_ScaleIndex As Integer = 9
    Private X_ScaleIndex As Integer = 4


    Private ScaleBase As Decimal = 50
    Private MidPoint As Decimal
    Private MouseBase_y As Integer
    Private MouseBase_x As Integer
    Private ScalingActive As Boolean = False
    Private X_Scrolling As Boolean = False

    ''' <summary>
    ''' Declared without a type, so it holds a boxed Boolean that FormClosing converts with CType.
    ''' It starts True, so closing before any save prompts even if nothing was recorded.
    ''' </summary>
    Private IsDirt = True

    Private LogStartTime As Date
    ''' <summary>
    ''' Keyed by the series-name constants below. The six value lists stay the same length because a
    ''' failed tick rolls its partial additions back, and Update_Process_Chart relies on that.
    ''' </summary>
    Private ValueDic As Dictionary(Of String, List(Of Single))
    ''' <summary>
    ''' Set only by numMaxGraphWindow_ValueChanged and read in hours by the window check in
    ''' Update_Process_Chart.
    ''' </summary>
    Private MaxLogHours As Integer

    ''' <summary>
    ''' These strings are the chart series names and the ValueDic keys. The CSV header lists them in
    ''' a different order from the read order.
    ''' </summary>
    Private Const StrPV As String = "Process Value"
    Private Const StrPS As String = "Process Setpoint"
    Private Const StrSP1 As String = "Setpoint 1"
    Private Const StrSP2 As String = "Setpoint 2"
    Private Const StrCV As String = "PID 1"
    Private Const StrCV_2 As String = "PID 2"


    Private Const StrTime As String = "Time"


    ''' <summary>
    ''' Relative name, so the file is created in the process's current directory. The prefix is the
    ''' construction time to the millisecond.
    ''' </summary>
    Private _tempFileName As String = Now.ToString("HH.mm.ss.fff") & "tempcsv.csv"
    Private _tempfile As System.IO.FileStream
    Private _fileWriter As System.IO.StreamWriter

    Private _mutex As System.Threading.Mutex



    Private Sub Process_Value_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Process_Value_Enabled.CheckedChanged
        If Process_Value_Enabled.Checked Then
            Chart1.Series(StrPV).Enabled = True
        Else
            Chart1.Series(StrPV).Enabled = False
        End If
    End Sub

    Private Sub Process_Setpoint_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Process_Setpoint_Enabled.CheckedChanged
        If Process_Setpoint_Enabled.Checked Then
            Chart1.Series(StrPS).Enabled = True
        Else
            Chart1.Series(StrPS).Enabled = False
        End If
    End Sub

    Private Sub Setpoint_1_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_1_Enabled.CheckedChanged
        If Setpoint_1_Enabled.Checked Then
            Chart1.Series(StrSP1).Enabled = True
        Else
            Chart1.Series(StrSP1).Enabled = False
        End If
    End Sub

    Private Sub Setpoint_2_Enabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Setpoint_2_Enabled.CheckedChanged
        If Setpoint_2_Enabled.Checked Then
            Chart1.Series(StrSP2).Enabled = True
        Else
            Chart1.Series(StrSP2).Enabled = False
        End If
    End Sub

    Private Sub Control_Value_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Control_Value_Select.CheckedChanged
        If Control_Value_Select.Checked Then
            Chart1.Series(StrCV).Enabled = True
            ' Area 1 holds both PID series. It is shown when either box is checked and hidden only
            ' when both are cleared; the second PID handler mirrors this.
            Chart1.ChartAreas(1).Visible = True
        Else
            Chart1.Series(StrCV).Enabled = False
            If Not Control_Value_2_Select.Checked Then
                Chart1.ChartAreas(1).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on Disposed, not FormClosing, so the flag is not cleared when a close is cancelled.
    ''' </summary>
    Private Sub ShutDown(sender As System.Object, e As System.EventArgs) Handles Me.Disposed
        Form1.Charting_Active = False
    End Sub

    Public Sub Update_Process_Chart()
        Dim ts As Date = Now
        ' Count before this tick's reads, used by the rollback below to find the index each read
        ' would have taken.
        Dim n As Integer = ValueDic(StrPV).Count

        Try
            ' If a read throws, the reads after it are skipped and no CSV row is written. The
            ' readings already added on this tick are removed and the chart is not updated.
            ValueDic(StrPV).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H210, 0))
            ValueDic(StrPS).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H224, 0))
            ValueDic(StrSP1).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H220, 0))
            ValueDic(StrSP2).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H222, 0))
            ValueDic(StrCV).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H22A, 0))
            ValueDic(StrCV_2).Add(DeviceProxy.ControllerInstance.ReadFloatValue(&H277, 0))

            ' The inner Try swallows write errors so the mutex is released. The chart then still
            ' gets the sample even though it has no CSV row.
            _mutex.WaitOne()
            Try
                ' Columns are the timestamp, then PV, PS, CV, CV_2, SP1, SP2, matching the header
                ' written in Load and Clear. The timestamp comes from a fresh Now, not ts.
                _fileWriter.WriteLine(String.Format("{0}," & _
                                                    "{1},{2},{3}," & _
                                                    "{4},{5},{6}", Now.ToString("HH:mm:ss.fff yyyy-MM-dd"),
                                                    ValueDic(StrPV).Last, ValueDic(StrPS).Last, ValueDic(StrCV).Last,
                                                     ValueDic(StrCV_2).Last, ValueDic(StrSP1).Last, ValueDic(StrSP2).Last))
            Catch ex As Exception
            End Try
            _mutex.ReleaseMutex()
        Catch
            For Each key As String In New String() {StrPV, StrPS, StrSP1, StrSP2, StrCV, StrCV_2}
                ' A list that received a value this tick has Count n+1, so removing index n drops
                ' only that value. For example, if the SP2 read throws, PV, PS and SP1 are
                ' trimmed, and SP2, CV and CV_2 were never touched.
                If ValueDic(key).Count > n Then ValueDic(key).RemoveAt(n)
            Next
            Return
        End Try

        ' Milliseconds since LogStartTime, which Load and Clear reset.
        Dim telapse As Double = (ts - LogStartTime).TotalMilliseconds
        ValueDic(StrTime).Add(telapse)


        ' X is the DateTime ts, which matches the DateTime XValueType set in Load and the HH:mm:ss
        ' axis labels.
        Chart1.Series(StrPV).Points.AddXY(ts, ValueDic(StrPV).Last)
        Chart1.Series(StrPS).Points.AddXY(ts, ValueDic(StrPS).Last)
        Chart1.Series(StrSP1).Points.AddXY(ts, ValueDic(StrSP1).Last)
        Chart1.Series(StrSP2).Points.AddXY(ts, ValueDic(StrSP2).Last)
        Chart1.Series(StrCV).Points.AddXY(ts, ValueDic(StrCV).Last)
        Chart1.Series(StrCV_2).Points.AddXY(ts, ValueDic(StrCV_2).Last)


        ' Compares elapsed seconds with the window in seconds. For example, with MaxLogHours = 2,
        ' once telapse passes 7,200,000 ms every later tick removes exactly one oldest point per
        ' series. The measure is from LogStartTime, not from the oldest point, so the point count
        ' then stays fixed.
        If telapse / 1000 > MaxLogHours * 3600 Then
            Chart1.Series(StrPV).Points.RemoveAt(0)
            Chart1.Series(StrPS).Points.RemoveAt(0)
            Chart1.Series(StrSP1).Points.RemoveAt(0)
            Chart1.Series(StrSP2).Points.RemoveAt(0)
            Chart1.Series(StrCV).Points.RemoveAt(0)
            Chart1.Series(StrCV_2).Points.RemoveAt(0)

            ValueDic(StrPV).RemoveAt(0)
            ValueDic(StrPS).RemoveAt(0)
            ValueDic(StrSP1).RemoveAt(0)
            ValueDic(StrSP2).RemoveAt(0)
            ValueDic(StrCV).RemoveAt(0)
            ValueDic(StrCV_2).RemoveAt(0)

            ' Both areas are pinned to the first and last remaining points so they share one time
            ' range after trimming.
            Chart1.ChartAreas(0).AxisX.Minimum = Chart1.Series(StrPV).Points.First.XValue
            Chart1.ChartAreas(1).AxisX.Minimum = Chart1.Series(StrPV).Points.First.XValue

            Chart1.ChartAreas(0).AxisX.Maximum = Chart1.Series(StrPV).Points.Last.XValue
            Chart1.ChartAreas(1).AxisX.Maximum = Chart1.Series(StrPV).Points.Last.XValue

        End If

        ' Reached only after all six reads succeed.
        IsDirt = True
    End Sub

    

    ''' <summary>
    ''' The writer is closed to flush it and release the file before the copy. The file is then
    ''' reopened in Finally so logging continues even when the copy fails. CopyFile with True
    ''' overwrites an existing target.
    ''' </summary>
    Private Sub btnSaveChartData_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Create SaveFileDialog 
        Dim SaveDialog As New SaveFileDialog()

        ' Create a filter for a specific file types that the user wants to filter by
        SaveDialog.Filter = "CSV file|*.csv"
        ' Set these initial parameters before showing to user
        SaveDialog.RestoreDirectory = True

        If SaveDialog.ShowDialog() = DialogResult.OK Then
            ' Use application's built-in My.Computer object
            ' to perform file copy
            Dim saveError As Exception = Nothing
            ' Holding the mutex across close, copy and reopen keeps the update path from writing
            ' to the closed writer.
            _mutex.WaitOne()
            Try
                _fileWriter.Close()
                Try
                    My.Computer.FileSystem.CopyFile(_tempFileName, SaveDialog.FileName, True)
                Finally
                    ' Append keeps the header and earlier rows, so a later save still contains the
                    ' whole log.
                    _tempfile = New IO.FileStream(_tempFileName, IO.FileMode.Append, IO.FileAccess.Write)
                    _fileWriter = New IO.StreamWriter(_tempfile)
                End Try

            Catch ex As Exception
                saveError = ex
            End Try
            _mutex.ReleaseMutex()
            ' On failure IsDirt is left unchanged, and FormClosing reads it to cancel the close.
            If saveError IsNot Nothing Then
                MessageBox.Show(String.Format("Data not saved: {0}", saveError.Message))
                Return
            End If
            MessageBox.Show(String.Format("Data saved to {0}", SaveDialog.FileName))
            ' Cleared only after a successful copy. The next successful tick sets it again.
            IsDirt = False
        End If

    End Sub

    ''' <summary>
    ''' The mutex, ValueDic and writer must exist before timerRefresh is enabled, because the first
    ''' tick uses all three.
    ''' </summary>
    Private Sub Charting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me._mutex = New System.Threading.Mutex

        Chart1.ChartAreas(0).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Auto
        Chart1.ChartAreas(1).AxisX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Auto

        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "{0:0.000}"
        Chart1.ChartAreas(1).AxisY.LabelStyle.Format = "{0}"

        Chart1.ChartAreas(0).AxisX.LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.None
        Chart1.ChartAreas(1).AxisX.LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.None
        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "HH:mm:ss"
        Chart1.ChartAreas(1).AxisX.LabelStyle.Format = "HH:mm:ss"

        ' NaN bounds let the value area's Y axis scale to the data.
        Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
        Chart1.ChartAreas(0).AxisY.Minimum = Double.NaN


        For Each series As DataVisualization.Charting.Series In Chart1.Series
            ' Chart keywords that show the point's Y value to two decimals and its X value as a
            ' time with milliseconds.
            series.ToolTip = "#VALY{0.00},#VALX{HH:mm:ss.fff}"
            series.XValueType = DataVisualization.Charting.ChartValueType.DateTime
        Next

        LogStartTime = Now
        ValueDic = New Dictionary(Of String, List(Of Single))
        ValueDic.Add(StrPV, New List(Of Single))
        ValueDic.Add(StrPS, New List(Of Single))
        ValueDic.Add(StrSP1, New List(Of Single))
        ValueDic.Add(StrSP2, New List(Of Single))
        ValueDic.Add(StrCV, New List(Of Single))
        ValueDic.Add(StrCV_2, New List(Of Single))
        ValueDic.Add(StrTime, New List(Of Single))

        ' Open file for reading/write
        _tempfile = New IO.FileStream(Me._tempFileName, IO.FileMode.Create, IO.FileAccess.ReadWrite)
        ' For reading/write data
        _fileWriter = New IO.StreamWriter(_tempfile)

        _fileWriter.WriteLine(String.Format("DateTime," & _
                                            "{0},{1},{2},{3},{4},{5}", StrPV, StrPS, StrCV, StrCV_2, StrSP1, StrSP2))

        ' Init refreshInterval before enable it
        timerRefresh.Interval = numRefreshInterval.Value * 1000
        timerRefresh.Enabled = True

        ' Add toolTips for the zoom, pan and fit buttons
        tpService.SetToolTip(Me.btnZoom, "Rectangle Zoom")
        tpService.SetToolTip(Me.btnPan, "Pan Move")
        tpService.SetToolTip(Me.btnFit, "Fit All")


    End Sub

    Private Sub Charting_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If CType(IsDirt, Boolean) Then
            Dim res As Windows.Forms.DialogResult = MessageBox.Show("Do you want to save the data?", "Warning", MessageBoxButtons.YesNoCancel)
            If res = Windows.Forms.DialogResult.Yes Then
                ' Calls the save handler directly. If the user cancels the dialog or the copy
                ' fails, IsDirt stays True and the close is cancelled. The handler does not use
                ' the sender.
                btnSaveChartData_Click(vbNull, New EventArgs)
                If CType(IsDirt, Boolean) Then
                    e.Cancel = True
                    Return
                End If
            ElseIf res = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Return
            End If
        End If
        ' Runs after No or a completed save, but not after Cancel or an unfinished save, which
        ' return above and leave the file open.
        _fileWriter.Close()
        _tempfile.Close()

        ' Only the temp file is deleted. Any copy saved through the dialog remains.
        My.Computer.FileSystem.DeleteFile(Me._tempFileName)

    End Sub

    Private Sub btnZoom_Click(sender As System.Object, e As System.EventArgs) Handles btnZoom.Click
        Chart1.EnableZoomAndPanControls()
        Chart1.EnableZoom()
    End Sub

    Private Sub btnPan_Click(sender As System.Object, e As System.EventArgs) Handles btnPan.Click
        Chart1.EnableZoomAndPanControls()
        Chart1.EnablePan()
    End Sub

    Private Sub btnFit_Click(sender As System.Object, e As System.EventArgs) Handles btnFit.Click
        Chart1.DisableZoomAndPanControls()
        Chart1.Reset()
    End Sub

    Private Sub numMaxGraphWindow_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numMaxGraphWindow.ValueChanged
        ' Read on every tick, so a change applies from the next update.
        MaxLogHours = numMaxGraphWindow.Value
    End Sub

    Private Sub numRefreshInterval_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numRefreshInterval.ValueChanged
        ' Values below 1 are ignored, which keeps Interval at 1000 ms or more. A value of 0.5, for
        ' example, leaves the previous interval in place.
        If numRefreshInterval.Value >= 1 Then
            timerRefresh.Interval = numRefreshInterval.Value * 1000
        End If
    End Sub

    Private Sub timerRefresh_Tick(sender As System.Object, e As System.EventArgs) Handles timerRefresh.Tick
        ' BeginInvoke queues the update on the form's UI thread and returns at once, so the Tick
        ' handler does not wait for the six reads.
        Dim deleg As Action = AddressOf Update_Process_Chart
        Me.BeginInvoke(deleg)
    End Sub


    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click

        ' Held while the temp file is replaced, so no CSV row is written between the delete and
        ' the new header.
        Me._mutex.WaitOne()

        Chart1.Series(StrPV).Points.Clear()
        Chart1.Series(StrPS).Points.Clear()
        Chart1.Series(StrSP1).Points.Clear()
        Chart1.Series(StrSP2).Points.Clear()
        Chart1.Series(StrCV).Points.Clear()
        Chart1.Series(StrCV_2).Points.Clear()

        ValueDic(StrPV).Clear()
        ValueDic(StrPS).Clear()
        ValueDic(StrSP1).Clear()
        ValueDic(StrSP2).Clear()
        ValueDic(StrCV).Clear()
        ValueDic(StrCV_2).Clear()
        ' Restarts elapsed time, so the trimming window is measured from the clear.
        LogStartTime = Now

        _tempfile.Close()
        ' The file is deleted and recreated under the same name with a fresh header. IsDirt is
        ' left as it was.
        System.IO.File.Delete(_tempFileName)

        ' Open file for reading/write
        _tempfile = New IO.FileStream(Me._tempFileName, IO.FileMode.Create, IO.FileAccess.ReadWrite)
        ' For reading/write data
        _fileWriter = New IO.StreamWriter(_tempfile)

        _fileWriter.WriteLine(String.Format("DateTime," & _
                                            "{0},{1},{2},{3},{4},{5}", StrPV, StrPS, StrCV, StrCV_2, StrSP1, StrSP2))

        Me._mutex.ReleaseMutex()


    End Sub

    Private Sub Chart1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Chart1.DoubleClick
        Dim mouse_e As Windows.Forms.MouseEventArgs = DirectCast(e, Windows.Forms.MouseEventArgs)
        Dim hitTestResult As DataVisualization.Charting.HitTestResult = Chart1.HitTest(mouse_e.X, mouse_e.Y)
        ' A double-click outside both chart areas does nothing.
        If hitTestResult.ChartArea Is Nothing Then
            Return
        End If
        ' Opens a modal ScaleForm bound to whichever area was hit, so only that area's scale is
        ' edited.
        If hitTestResult.ChartArea.Name = Chart1.ChartAreas(0).Name Then
            Dim ScaleForm As New ScaleForm
            ScaleForm.WorkingChart = Chart1.ChartAreas(0)
            ScaleForm.ShowDialog()
        End If
        If hitTestResult.ChartArea.Name = Chart1.ChartAreas(1).Name Then
            Dim ScaleForm As New ScaleForm
            ScaleForm.WorkingChart = Chart1.ChartAreas(1)
            ScaleForm.ShowDialog()
        End If


    End Sub

    Private Sub Control_Value_2_Select_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Control_Value_2_Select.CheckedChanged
        If Control_Value_2_Select.Checked Then
            Chart1.Series(StrCV_2).Enabled = True
            Chart1.ChartAreas(1).Visible = True
        Else
            Chart1.Series(StrCV_2).Enabled = False
            If Not Control_Value_Select.Checked Then
                Chart1.ChartAreas(1).Visible = False
            End If
        End If
    End Sub
End Class

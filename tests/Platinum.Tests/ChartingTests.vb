''' <summary>
''' Runs Platinum's chart screen against the offline virtual controller. The test writes six float
''' values to known registers, opens Form1 and then the chart from its menu, and pumps the message
''' loop until the chart's refresh timer has added points. ModalDriver answers the save-file dialog
''' with a fixed temp CSV path and records every message box, so the test can check both the save
''' confirmation and the prompt raised on close. The Finally block closes the main form, the link
''' and offline mode, so later tests start without a link.
''' </summary>
Public Class ChartingTests

    ''' <summary>
    ''' Tools → Chart, offline: the refresh timer adds a point of each of the six values per tick,
    ''' Save copies the rows to the chosen CSV, and closing (the save prompt answered) clears
    ''' Form1.Charting_Active and removes the temporary file.
    ''' </summary>
    <Fact>
    Public Sub ChartMenu_TrendsSixValues_SavesCsv_AndCloseClearsActive()
        ' The final check for *tempcsv.csv files searches the current directory, so that directory
        ' is set to the binaries folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        DeviceProxy.OfflineMode = True
        Dim device = DeviceProxy.ControllerInstance
        For Each value In {(&H210, 21.5F), (&H224, 55.0F), (&H220, 50.0F), (&H222, 10.0F), (&H22A, 30.0F), (&H277, -20.0F)}
            device.WriteFloatValue(value.Item1, value.Item2)
        Next
        Dim csv As String = Path.Combine(Path.GetTempPath(), "platinum-chart-test.csv")
        File.Delete(csv)
        Dim main As Platinum.Form1 = Global.Platinum.My.MyProject.Forms.Form1
        Using modal As New ModalDriver With {.FileName = csv}
            Try
                main.Show()
                main.Charting_Menu.PerformClick()
                Dim screen As Platinum.Charting = Global.Platinum.My.MyProject.Forms.Charting
                Assert.True(main.Charting_Active)

                ' Pumps messages so the WinForms timer can tick, for up to 10 seconds. On timeout
                ' it returns quietly, and the assertions then report the missing points.
                Dim WaitForPoints = Sub(count As Integer)
                                        Dim until As Date = Now.AddSeconds(10)
                                        While screen.Chart1.Series("PID 2").Points.Count < count AndAlso Now < until
                                            Application.DoEvents()
                                            Threading.Thread.Sleep(20)
                                        End While
                                    End Sub
                WaitForPoints(2)
                For Each series In screen.Chart1.Series
                    Assert.True(series.Points.Count >= 2, series.Name)
                Next

                screen.btnSave.PerformClick()
                Dim rows As String() = File.ReadAllLines(csv)
                Assert.Equal("DateTime,Process Value,Process Setpoint,PID 1,PID 2,Setpoint 1,Setpoint 2", rows(0))
                Assert.True(rows.Length >= 3)
                ' The columns follow the header, not the order of the writes: 21.5 from &H210, 55
                ' from &H224, 30 from &H22A, -20 from &H277, 50 from &H220 and 10 from &H222.
                Assert.EndsWith(",21.5,55,30,-20,50,10", rows(1))
                Assert.Contains("Data saved to " & csv, modal.Messages)

                ' A tick after the save leaves unsaved rows, so closing asks.
                WaitForPoints(screen.Chart1.Series("PID 2").Points.Count + 1)
                ' Closing with unsaved rows raises the save prompt. The driver answers it with OK
                ' before the check below.
                screen.Close()
                Application.DoEvents()
                Assert.Contains("Do you want to save the data?", modal.Messages)
                Assert.False(main.Charting_Active)
                Assert.Empty(Directory.GetFiles(".", "*tempcsv.csv"))
            Finally
                main.Close()
                DeviceProxy.Close()
                DeviceProxy.OfflineMode = False
                File.Delete(csv)
            End Try
        End Using
    End Sub

End Class

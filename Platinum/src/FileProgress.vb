Public Class FileProgress

    ' The ProgressBar control is used to communicate the status of saving/loading records
    ' during the file transfer operation.


#Region " Module Variables"

    Dim RecordCount As Integer
    Dim TotalRecordCount As Integer

#End Region

#Region " Form Handlers"

    ' Method to Initialize the progress bar to 0 and set up for the selected load or save operation
    Public Sub SetRecordCount(ByVal Load_Save_Select As Boolean)
        ' Reset progress bar
        ProgressBar1.Value = 0

        ' The number of records to be moved depends on which data is being transfered and if that
        ' data is stored in databases which are common to multiple profiles.  If the data section
        ' has a separate database for each profile, the number of records is determined by multiplying
        ' by the number of profiles being moved.  For those sections which are common to all profiles
        ' (e.g., settings, tuning, etc.) the number of records is the number of records for a single profile.
        TotalRecordCount = 0
        ' True counts the Save_ options and ranges, False the Load_ ones; the two branches must
        ' stay in step.
        If Load_Save_Select = True Then
            If Save_Configuration_Option = True Then TotalRecordCount += Configuration_Database.Count
            If Save_Tuning_Option = True Then TotalRecordCount += Tuning_Database.Count
            If Save_Simulator_Option = True Then TotalRecordCount += Simulator_Database.Count
            If Save_Profiles_Option = True Then
                ' The profile range is inclusive, so start 2 to end 4 moves 3 profiles.
                TotalRecordCount += ((Save_End_Profile - Save_Start_Profile + 1) * Profile_Database.Count)
                ' Each profile also adds eight times the segment count: 3 profiles with 10 segment
                ' records add 240.
                TotalRecordCount += ((Save_End_Profile - Save_Start_Profile + 1) * Segment_Database.Count * 8)
            End If
        Else
            If Load_Configuration_Option = True Then TotalRecordCount += Configuration_Database.Count
            If Load_Tuning_Option = True Then TotalRecordCount += Tuning_Database.Count
            If Load_Simulator_Option = True Then TotalRecordCount += Simulator_Database.Count
            If Load_Profiles_Option = True Then
                TotalRecordCount += ((Load_End_Profile - Load_Start_Profile + 1) * Profile_Database.Count)
                TotalRecordCount += ((Load_End_Profile - Load_Start_Profile + 1) * Segment_Database.Count * 8)
            End If
        End If


        ' Adjust the progress bar to match the number of records being modified
        ProgressBar1.Maximum = TotalRecordCount

        ' Update the label showing records moved vs number of records to be moved
        Records_Label.Text = "0 Records of " & CStr(TotalRecordCount)
        ' Must be reset with the bar so the label and bar agree after each call.
        RecordCount = 0
    End Sub

    ''' <summary>
    ''' Call once per record moved, only after SetRecordCount.
    ''' </summary>
    Public Sub UpdateRecordCount()
        ' Add one to Record Count and update progress bar with % of records processed
        RecordCount += 1
        Records_Label.Text = CStr(RecordCount) & " Records of " & CStr(TotalRecordCount)
        ' Refresh repaints the label at once instead of waiting for the message loop.
        Records_Label.Refresh()
        ' Advances by Step, which the designer sets to 1; the bar stops at Maximum even if the
        ' label keeps counting.
        ProgressBar1.PerformStep()
    End Sub


#End Region

End Class

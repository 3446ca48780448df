' Parses a typed duration into whole seconds for a modal form. The Apply handler stores the total
' in NewTime, sets NewTimeApply and closes the form. Close leaves the flag as it is. Code that
' reads these fields after the form closes can use the flag to tell whether NewTime holds a
' freshly parsed value.
Imports System.Math


Public Class TimerEntry

    Public NewTime As UInt32
    Public NewTimeApply As Boolean = False

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()

    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Dim hours As Integer = 0
        Dim minutes As Integer = 0
        Dim seconds As Integer = 0

        NewTimeApply = False    'Do this first because if we fail validation then we cannot apply the new time when we close the modal

        Dim TimeString As String = NewTimeDisplay.Text
        ' Any of these separators divides the fields, so "1:30" and "1.30" both yield two parts.
        ' Adjacent separators leave an empty part, which fails conversion and is caught below.
        Dim parts() As String = TimeString.Split(New Char() {","c, " "c, ":"c, "."c, "-"c})
        Dim PartsCount As Integer = parts.Count

        Try
            Select Case PartsCount
                ' A single number counts as seconds and is spread into units, e.g. "125" gives 0
                ' h, 2 min, 5 s.
                Case 1
                    ' seconds
                    seconds = CType(parts(0), Double) Mod 60.0
                    minutes = (CType(parts(0), Long) \ 60) Mod 60
                    hours = CType(parts(0), Long) \ 3600

                ' Overflow from each field carries upward, e.g. "90:75" gives 15 s, 1+30 = 31 min,
                ' 0+1 = 1 h, totalling 5475 seconds.
                Case 2
                    ' minutes and seconds
                    seconds = CType(parts(1), Double) Mod 60.0
                    minutes = (CType(parts(1), Long) \ 60) Mod 60
                    hours = CType(parts(1), Long) \ 3600
                    minutes = CType((minutes + (CType(parts(0), Double) Mod 60.0)), Integer)
                    hours = CType((hours + (CType(parts(0), Long) \ 60)), Integer)

                ' "1:02:03" gives 3 + 2*60 + 1*3600 = 3723 seconds.
                Case 3
                    ' hours, minutes and seconds
                    seconds = CType(parts(2), Double) Mod 60.0
                    minutes = (CType(parts(2), Long) \ 60) Mod 60
                    hours = CType(parts(2), Long) \ 3600
                    minutes = CType((minutes + (CType(parts(1), Double) Mod 60.0)), Integer)
                    hours = CType((hours + (CType(parts(1), Long) \ 60)), Integer)
                    hours = CType((hours + CType(parts(0), Double)), Integer)

                ' Split never returns zero parts, so this branch handles four or more fields.
                Case Else
                    MsgBox("Invalid time format (MM:HH:SS) - " + TimeString)
                    Exit Sub
            End Select

        Catch ex As Exception
            MsgBox("Invalid time format (MM:HH:SS) - " + TimeString)
            Exit Sub
        End Try

        NewTime = seconds + (60 * minutes) + (3600 * hours)
        NewTimeApply = True
        Me.Close()
    End Sub


End Class

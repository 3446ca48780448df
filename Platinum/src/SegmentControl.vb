''' <summary>
''' Lets the user edit one ramp/soak segment: a setpoint, two enable flags, and a ramp time and a
''' soak time. Each time is held as whole seconds, read and written in milliseconds through the two
''' properties, and shown as HH:MM:SS text. The user changes a time either with a scroll bar, one
''' second per step, or by typing, which is parsed when the text box loses focus and then rewritten
''' in standard form. Any edit shows Update_Button, and its click passes the whole control to
''' Ramp_Soak.Update_Segment. IgnoreChange is raised while the display methods write text, so
''' LostFocus does not parse that text again.
''' </summary>
Public Class SegmentControl
    ''' <summary>
    ''' Last scroll bar position, kept so the next Scroll event can tell which way the bar moved.
    ''' </summary>
    Private Ramp_OldScroll As Integer = 0
    Private IgnoreChange As Boolean = False
    Private Soak_OldScroll As Integer = 0
    Dim Soak_TimeValue As Integer
    Dim Ramp_TimeValue As Integer
    ''' <summary>
    ''' Exposes the stored seconds as milliseconds, so 90 seconds reads back as 90000.
    ''' </summary>
    Public Property Ramp_Time_Value() As Integer
        Get
            Return Ramp_TimeValue * 1000
        End Get
        Set(ByVal value As Integer)
            ' Division gives a Double that is converted to Integer by rounding, so 1500 ms stores
            ' 2 s. A negative value leaves the old time unchanged, but the display is still
            ' refreshed.
            If (value >= 0) Then Ramp_TimeValue = value / 1000
            Display_Ramp_Time()
        End Set
    End Property
    Public Property Soak_Time_Value() As Integer
        Get
            Return Soak_TimeValue * 1000
        End Get
        Set(ByVal value As Integer)
            If (value >= 0) Then Soak_TimeValue = value / 1000
            Display_Soak_Time()
        End Set
    End Property

    Private Sub Setpoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Setpoint.ValueChanged
        Update_Button.Visible = True
    End Sub

    Private Sub RampFlagEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RampFlagEnabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub SoakFlagEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoakFlagEnabled.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        ' Update_Segment receives this control itself, not the separate values.
        Ramp_Soak.Update_Segment(Me)
    End Sub

    Private Sub Ramp_Time_Adjust_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Ramp_Time_Adjust.Scroll
        ' The direction is reversed: moving the bar toward a lower value adds a second. Each event
        ' changes the time by one second, however far the bar moved.
        If Ramp_Time_Adjust.Value < Ramp_OldScroll Then
            Ramp_TimeValue += 1
        ElseIf Ramp_Time_Adjust.Value > Ramp_OldScroll Then
            Ramp_TimeValue -= 1
        Else
            ' no change???
            Exit Sub
        End If

        ' Keeps the time from going below zero when the bar is scrolled down at 0 seconds.
        If (Ramp_TimeValue < 0) Then
            Ramp_TimeValue = 0
        End If
        Ramp_OldScroll = Ramp_Time_Adjust.Value
        Display_Ramp_Time()
    End Sub
    ''' <summary>
    ''' Splits the seconds into fields, for example 3725 gives 01:02:05. Hours are not wrapped, so
    ''' they can run past two digits.
    ''' </summary>
    Private Sub Display_Ramp_Time()
        Dim sec As Integer, tempsec As Integer, min As Integer
        Dim hour As Integer
        tempsec = Ramp_TimeValue
        sec = tempsec Mod 60
        tempsec = tempsec \ 60
        min = tempsec Mod 60
        hour = tempsec \ 60
        ' The flag is raised only for this assignment, so LostFocus knows the text came from code.
        IgnoreChange = True
        Ramp_Time_Display.Text = hour.ToString("D2") + ":" + min.ToString("D2") + ":" + sec.ToString("D2")
        IgnoreChange = False
    End Sub
    Private Sub Parse_Ramp_Time()
        ' sudden change in value, parse text
        Dim seconds As Integer = 0
        Dim minutes As Integer = 0
        Dim hours As Integer = 0
        Dim temp As String = Ramp_Time_Display.Text

        ' The parts are read from the right as seconds, then minutes, then hours. A single part is
        ' a total in seconds, and two parts are minutes and seconds.
        Dim arr As String() = temp.Split(",", " ", ":", ".", "-")
        Dim n = arr.Count


        'convert back
        Try
            If n = 1 Then
                ' A part may exceed its range and carry upward. For example "1:75:90" gives 30 s
                ' with 1 min carried, then 75 min adds 15 min and 1 h, then 1 h: 30 + 60*16 +
                ' 3600*2 = 8190 s.
                seconds = CDbl(arr(0)) Mod 60
                minutes = (CLng(arr(0)) \ 60) Mod 60
                hours = CLng(arr(0)) \ 3600
            ElseIf n = 2 Then
                seconds = CDbl(arr(1)) Mod 60
                minutes = (CLng(arr(1)) \ 60) Mod 60
                hours = CLng(arr(1)) \ 3600

                minutes += CDbl(arr(0)) Mod 60
                hours += CLng(arr(0)) \ 60
            ElseIf n = 3 Then
                seconds = CDbl(arr(2)) Mod 60
                minutes = (CLng(arr(2)) \ 60) Mod 60
                hours = CLng(arr(2)) \ 3600

                minutes += CDbl(arr(1)) Mod 60
                hours += CLng(arr(1)) \ 60

                hours += CDbl(arr(0))
            Else
                ' More than three parts shows the message and leaves the time as it was.
                MsgBox("Invalid time format (MM:HH:SS) - " & temp)
                Exit Sub
            End If
            Ramp_TimeValue = seconds + 60 * minutes + 3600 * hours
        Catch ex As Exception
            MsgBox("Invalid time format (MM:HH:SS) - " & temp)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Same parsing as Parse_Ramp_Time, but it reads Soak_Time_Display and writes Soak_TimeValue.
    ''' </summary>
    Private Sub Parse_Soak_Time()
        ' sudden change in value, parse text
        Dim seconds As Integer = 0
        Dim minutes As Integer = 0
        Dim hours As Integer = 0
        Dim temp As String = Soak_Time_Display.Text

        Dim arr As String() = temp.Split(",", " ", ":", ".", "-")
        Dim n = arr.Count


        'convert back
        Try
            If n = 1 Then
                seconds = CDbl(arr(0)) Mod 60
                minutes = (CLng(arr(0)) \ 60) Mod 60
                hours = CLng(arr(0)) \ 3600
            ElseIf n = 2 Then
                seconds = CDbl(arr(1)) Mod 60
                minutes = (CLng(arr(1)) \ 60) Mod 60
                hours = CLng(arr(1)) \ 3600

                minutes += CDbl(arr(0)) Mod 60
                hours += CLng(arr(0)) \ 60
            ElseIf n = 3 Then
                seconds = CDbl(arr(2)) Mod 60
                minutes = (CLng(arr(2)) \ 60) Mod 60
                hours = CLng(arr(2)) \ 3600

                minutes += CDbl(arr(1)) Mod 60
                hours += CLng(arr(1)) \ 60

                hours += CDbl(arr(0))
            Else
                MsgBox("Invalid time format (MM:HH:SS) - " & temp)
                Exit Sub
            End If
            Soak_TimeValue = seconds + 60 * minutes + 3600 * hours
        Catch ex As Exception
            MsgBox("Invalid time format (MM:HH:SS) - " & temp)
            Exit Sub
        End Try
    End Sub


    Private Sub Ramp_Time_Display_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ramp_Time_Display.LostFocus
        ' Parsing runs first, and the redisplay then turns whatever was accepted into HH:MM:SS
        ' form.
        If (IgnoreChange = False) Then
            Parse_Ramp_Time()
            Display_Ramp_Time()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the ramp scroll handler: it uses reversed direction, one second per event, and a
    ''' floor of zero.
    ''' </summary>
    Private Sub Soak_Time_Adjust_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Soak_Time_Adjust.Scroll
        If (Soak_Time_Adjust.Value < Soak_OldScroll) Then
            Soak_TimeValue += 1
        ElseIf (Soak_Time_Adjust.Value > Soak_OldScroll) Then
            Soak_TimeValue -= 1
        Else
            ' no change???
            Exit Sub
        End If

        If (Soak_TimeValue < 0) Then
            Soak_TimeValue = 0
        End If
        Soak_OldScroll = Soak_Time_Adjust.Value
        Display_Soak_Time()
    End Sub
    Private Sub Display_Soak_Time()
        Dim sec As Integer, tempsec As Integer, min As Integer
        Dim hour As Integer
        tempsec = Soak_TimeValue
        sec = tempsec Mod 60
        tempsec = tempsec \ 60
        min = tempsec Mod 60
        hour = tempsec \ 60
        IgnoreChange = True
        Soak_Time_Display.Text = hour.ToString("D2") + ":" + min.ToString("D2") + ":" + sec.ToString("D2")
        IgnoreChange = False
    End Sub


    Private Sub Soak_Time_Display_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Soak_Time_Display.LostFocus
        If (IgnoreChange = False) Then
            Parse_Soak_Time()
            Display_Soak_Time()
        End If
    End Sub

    ''' <summary>
    ''' Raised by typing and also by the display methods writing the text, so a scroll step shows
    ''' the button as well.
    ''' </summary>
    Private Sub Ramp_Time_Display_TextChanged(sender As System.Object, e As System.EventArgs) Handles Ramp_Time_Display.TextChanged
        Update_Button.Visible = True

    End Sub

    Private Sub Soak_Time_Display_TextChanged(sender As System.Object, e As System.EventArgs) Handles Soak_Time_Display.TextChanged
        Update_Button.Visible = True

    End Sub
End Class

''' <summary>
''' Edits a duration kept internally in whole seconds, shown as HH:MM:SS with hours unbounded, and
''' exposed through Time_Value in milliseconds; the setter rounds to the nearest second and ignores
''' negative values but always redraws. The scroll bar works as a stepper: a lower position than
''' last time adds a second, a higher one removes one, floored at zero. When the text box loses
''' focus, its text is split on comma, space, colon, period or hyphen and read as seconds,
''' minutes:seconds or hours:minutes:seconds with overflow carried, so "2:90" becomes 00:03:30;
''' other input shows a message and keeps the old value.
''' </summary>
Public Class TimeControl
    Dim OldScroll As Integer = 0        'Value of scroll bar, used to detect direction
    Dim IgnoreChange As Boolean = False 'Used to suppress textchanged events

    Private TimeValue As Integer        'Seconds, stored internally
    Public Property Time_Value() As Integer
        Get                             'Return milliseconds
            Time_Value = TimeValue * 1000
        End Get
        Set(ByVal value As Integer)      'Save seconds
            'On INIT set value to -1 to prevent reset
            If value >= 0 Then
                TimeValue = CInt(value / 1000.0)
            End If
            DisplayTime()
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    '******************************************
    ' Handle scroll bar events and time display
    '******************************************
    Private Sub Time_Adjust_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles Time_Adjust.Scroll
        If Time_Adjust.Value < OldScroll Then
            TimeValue += 1
        ElseIf Time_Adjust.Value > OldScroll Then
            TimeValue -= 1
        Else
            Exit Sub
        End If
        If TimeValue < 0 Then TimeValue = 0
        OldScroll = Time_Adjust.Value
        DisplayTime()
    End Sub
    'Converts time value from seconds to HH:MM:SS, then displays.
    Private Sub DisplayTime()
        Dim Temp As Integer = TimeValue
        Dim Sec As Integer = Temp Mod 60
        Temp = Temp \ 60
        Dim Min As Integer = Temp Mod 60
        Temp = Temp \ 60
        IgnoreChange = True
        Time_Display.Text = (Temp).ToString("D2") & ":" _
                          & (Min).ToString("D2") & ":" _
                          & (Sec).ToString("D2")
        IgnoreChange = False
    End Sub
    '******************************************************
    ' Parses text in time display if manually changed by user
    '******************************************************
    Private Sub ParseTime()
        Dim Seconds As Integer = 0
        Dim Minutes As Integer = 0
        Dim Hours As Integer = 0
        Dim TimeString As String        'Time string to parse
        Dim TimeSegments() As String    'Segments of time sparated by seperators
        Dim TimeLength As Integer       'Parsed length

        TimeString = Time_Display.Text
        TimeSegments = TimeString.Split(New Char() {",", " ", ":", ".", "-"})
        TimeLength = TimeSegments.Count

        Try
            Select Case TimeLength
                Case 1  'Only seconds
                    Seconds = CInt(CDbl(TimeSegments(0)) Mod 60.0)
                    Minutes = CInt((CLng(TimeSegments(0)) \ 60) Mod 60)
                    Hours = CInt(CLng(TimeSegments(0)) \ 3600)
                Case 2  'Minutes and seconds
                    Seconds = CInt(CDbl(TimeSegments(1)) Mod 60.0)
                    Minutes = CInt((CLng(TimeSegments(1)) \ 60) Mod 60)
                    Hours = CInt(CLng(TimeSegments(1)) \ 3600)
                    Minutes += CDbl(TimeSegments(0)) Mod 60.0
                    Hours += CLng(TimeSegments(0)) \ 60
                Case 3  'Hours, minutes and seconds
                    Seconds = CInt(CDbl(TimeSegments(2)) Mod 60.0)
                    Minutes = CInt((CLng(TimeSegments(2)) \ 60) Mod 60)
                    Hours = CInt(CLng(TimeSegments(2)) \ 3600)
                    Minutes += CDbl(TimeSegments(1)) Mod 60.0
                    Hours += CLng(TimeSegments(1)) \ 60
                    Hours += CDbl(TimeSegments(0))
                Case Else
                    MsgBox("Invalid time format (MM:HH:SS) - " + TimeString)
                    Exit Sub
            End Select
            TimeValue = Seconds + (60 * Minutes) + (3600 * Hours)
        Catch ex As Exception
            MsgBox("Invalid time format (MM:HH:SS) - " + TimeString)
            Exit Sub
        End Try
        DisplayTime()
    End Sub

    Private Sub Time_Display_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Time_Display.LostFocus
        If IgnoreChange = False Then ParseTime()
    End Sub
End Class

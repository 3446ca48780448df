''' <summary>
''' Sets the Y axis range of one chart area; Auto Scale hands the range back to the chart (NaN).
''' </summary>
Public Class ScaleForm

    ''' <summary>
    ''' Must be set before the form is shown, since Load reads its Y axis straight away.
    ''' </summary>
    Public WorkingChart As System.Windows.Forms.DataVisualization.Charting.ChartArea

    Private Sub ScaleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Or evaluates both sides; NaN on either bound counts as auto scale, so the boxes stay
        ' empty.
        Auto_Scale.Checked = Double.IsNaN(WorkingChart.AxisY.Maximum) Or Double.IsNaN(WorkingChart.AxisY.Minimum)
        If Not Auto_Scale.Checked Then
            Maximum_Box.Text = WorkingChart.AxisY.Maximum.ToString
            Minimum_Box.Text = WorkingChart.AxisY.Minimum.ToString
        End If
    End Sub

    Private Sub Auto_Scale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Scale.CheckedChanged
        ' In auto mode the boxes are disabled, and OK ignores their text.
        Maximum_Box.Enabled = Not Auto_Scale.Checked
        Minimum_Box.Enabled = Not Auto_Scale.Checked
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Auto_Scale.Checked Then
            ' NaN on both bounds lets the chart pick the range from its data again.
            WorkingChart.AxisY.Maximum = Double.NaN
            WorkingChart.AxisY.Minimum = Double.NaN
        Else
            Try
                ' CDbl throws on text that is not a number, which lands in the Catch below with
                ' the dialog still open.
                Dim Max_Value As Double = CDbl(Maximum_Box.Text)
                Dim Min_Value As Double = CDbl(Minimum_Box.Text)
                ' Equal bounds are rejected too: Min 5, Max 5 fails the check.
                If Min_Value >= Max_Value Then
                    MsgBox("Minimum must be below Maximum")
                    Exit Sub
                End If
                WorkingChart.AxisY.Maximum = Max_Value
                WorkingChart.AxisY.Minimum = Min_Value
            Catch ex As Exception
                MsgBox("Invalid number: " & ex.Message)
                Exit Sub
            End Try
        End If
        ' Reached only on success; every early Exit Sub leaves DialogResult unset and the form
        ' open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

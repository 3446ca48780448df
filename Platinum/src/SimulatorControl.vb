''' <summary>
''' A form control for editing one simulator's settings: a name box, a mode selector and numeric
''' inputs for low, high, rate, step and C0 to C3. Changing the mode or any of those numeric values
''' makes the Update button visible. Update hands the whole control to
''' Simulator.Update_Simulator_Configuration, and Refresh hands it to
''' Simulator.Refresh_Simulator_Configuration, so those methods work directly against this
''' instance's controls.
''' </summary>
Public Class SimulatorControl

    Private _AutoRefresh_Enable As Boolean

    ''' <summary>
    ''' Setting this flag triggers nothing in this class; it is only read back through the getter.
    ''' </summary>
    Public Property AutoRefresh_Enable() As Boolean
        Get
            Return _AutoRefresh_Enable
        End Get
        Set(ByVal AutoRefresh_Enable_In As Boolean)
            _AutoRefresh_Enable = AutoRefresh_Enable_In
        End Set
    End Property

    ''' <summary>
    ''' There is no backing field, so the name is always whatever Simulator_Box currently shows.
    ''' </summary>
    Public Property Simulator_Name() As String
        Get
            Return Simulator_Box.Text
        End Get
        Set(ByVal Simulator_In As String)
            Simulator_Box.Text = Simulator_In
        End Set
    End Property

    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        ' Passing Me gives the Simulator method access to every input on this instance.
        Simulator.Update_Simulator_Configuration(Me)
    End Sub

    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        Simulator.Refresh_Simulator_Configuration(Me)
    End Sub


    Private Sub Mode_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mode_Select.SelectedIndexChanged
        ' The integer 1 converts to True, and nothing in this class hides the button again.
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_Low_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_Low.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_High_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_High.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_Rate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_Rate.ValueChanged

        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_Step_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_Step.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_C0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_C0.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_C1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_C1.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_C2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_C2.ValueChanged
        Update_Button.Visible = 1
    End Sub

    Private Sub Simulator_C3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulator_C3.ValueChanged
        Update_Button.Visible = 1
    End Sub
End Class

' Holds a PID settings panel whose controls mark edits as pending by showing Update_Button instead
' of applying them at once. Update, Refresh, autotune, Button1 and each RefreshTimer tick pass the
' whole instance to Platinum.PID, which works on its controls. Deadband and reverse/direct changes
' both run Validate_Deadband, so a negative band survives only while reverse/direct action is
' checked.
Option Strict Off
Option Explicit On

Imports Peldenor.Sensor

Public Class PIDControl

	Private _Base As Integer

	Public Property Base() As Integer
		Set(ByVal value As Integer)
			_Base = value
		End Set
		Get
			' Assigning to the property name inside Get sets the value the getter returns.
			Base = _Base
		End Get
	End Property

	''' <summary>
	''' Each change handler below only reveals Update_Button; no value reaches the controller until
	''' Update is clicked.
	''' </summary>
	Private Sub Reverse_Action_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reverse_Action.CheckedChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Direct_Action_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Direct_Action.CheckedChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Reverse_Direct_Action_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reverse_Direct_Action.CheckedChanged

		Update_Button.Visible = True
		' Relative cool gain can be edited only while reverse/direct action is selected.
		Relative_Cool_Gain.Enabled = Reverse_Direct_Action.Checked
		' Unchecking reverse/direct can leave an existing negative band invalid, so it is checked
		' again here.
		Validate_Deadband()

	End Sub

	Private Sub PID_Minimum_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minimum_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub PID_Maximum_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximum_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Proportional_Gain_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Proportional_Gain_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Integral_Gain_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Integral_Gain_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Derivative_Gain_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Derivative_Gain_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Autotune_Timeout_Display_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Autotune_Timeout_Display.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Adaptive_Control_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PID_1_Adaptive_Control_Button.CheckedChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Relative_Cool_Gain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Relative_Cool_Gain.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Reverse_Deadband_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deadband.ValueChanged

		Update_Button.Visible = True
		' Validation follows every deadband edit, so a negative value is rejected as soon as it is
		' entered.
		Validate_Deadband()

	End Sub

	Private Sub Direct_Offset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Update_Button.Visible = True

	End Sub

	Private Sub Control_Offset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Control_Offset.ValueChanged

		Update_Button.Visible = True

	End Sub

	Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click

		' Passes Me so Platinum.PID can read every setting from this panel's controls.
		Platinum.PID.Update_PID_Configuration(Me)

	End Sub

	Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click

		Platinum.PID.Refresh_PID_Configuration(Me)

	End Sub

	Private Sub PID_1_AutoTune_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PID_1_AutoTune_Button.Click

		Platinum.PID.AutoTune_PID(Me)

	End Sub

	Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick

		' Each tick hands the panel to Platinum.PID for its periodic refresh.
		Platinum.PID.RefreshTimer_Tick(Me)

	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

		Platinum.PID.Clear_Integral(Me)

	End Sub

	Private Sub Validate_Deadband()

		' Deadband -2 with reverse/direct unchecked shows the message and resets to 0; zero or
		' positive values, or any value while checked, pass unchanged.
		If Deadband.Value < 0 And Reverse_Direct_Action.Checked = False Then
			MsgBox("Overlap Band is only valid with Reverse/Direct Action")
			' Setting 0 raises Deadband.ValueChanged and calls this method again, but 0 fails the
			' test, so it stops after one extra call.
			Deadband.Value = 0
		End If

	End Sub

	Private Sub Max_Rate_ValueChanged(sender As System.Object, e As System.EventArgs) Handles MaxRate_Display.ValueChanged

		' A maximum rate change is also only marked pending here.
		Update_Button.Visible = True

	End Sub

End Class

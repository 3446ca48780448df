' The output test button unchecks Form1's auto refresh, then writes 1 to controller long value
' 4134.
Imports Peldenor.App.Common
Public Class Test

    Private Sub Output_Test_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Output_Test_Button.Click
        Form1.Auto_Refresh_Enable.Checked = False
        DeviceProxy.ControllerInstance.WriteLongValue(4134, 1)
    End Sub
End Class

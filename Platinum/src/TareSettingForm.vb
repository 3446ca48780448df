' Mirrors controller integer setting 653 in three radio buttons: the stored value selects a button
' on load, and checking a button writes its value straight back, so the OK button only closes the
' form.
Imports Peldenor.App.Common
Public Class TareSettingForm

    Private Sub TareSettingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tareOption As Short = DeviceProxy.ControllerInstance.ReadIntValue(653, 0)

        ' Values other than 0, 1 or 2 leave every button unchecked; checking a button here also
        ' raises its CheckedChanged handler, which writes the same value back.
        Select Case tareOption
            Case 0
                rbtnDisabled.Checked = True
            Case 1
                rbtnEnabled.Checked = True
            Case 2
                rbtnRemote.Checked = True
        End Select

    End Sub

    Private Sub rbtnDisabled_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnDisabled.CheckedChanged
        If rbtnDisabled.Checked Then
            DeviceProxy.ControllerInstance.WriteIntValue(653, 0)
        End If
    End Sub

    Private Sub rbtnEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnEnabled.CheckedChanged
        If rbtnEnabled.Checked Then
            DeviceProxy.ControllerInstance.WriteIntValue(653, 1)
        End If

    End Sub

    Private Sub rbtnRemote_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnRemote.CheckedChanged
        If rbtnRemote.Checked Then
            DeviceProxy.ControllerInstance.WriteIntValue(653, 2)
        End If
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class

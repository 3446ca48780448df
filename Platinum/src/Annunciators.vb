' A form for viewing and setting annunciator modes on the connected controller, one annunciator at
' a time. Checking a radio button reads that annunciator's mode register into the shared
' annunciatorCtrl. Update_Annunciator_Configuration writes the control's chosen mode back to the
' same register. Is6DigitDisplay must be set before the form loads, because the load handler reads
' it only once.
Imports Peldenor.App.Common

Public Class Annunciators


    Private _Is6DigitDisplay As Boolean

    Public Property Is6DigitDisplay() As Boolean
        Get
            Return _Is6DigitDisplay
        End Get
        Set(ByVal value As Boolean)
            _Is6DigitDisplay = value
        End Set
    End Property
    Public Function Update_Annunciator_Configuration(ByRef annCtrl As Annunciator) As Boolean
        Dim retVal As Boolean = False
        ' Each annunciator has a four-register block starting at 1504, and its mode sits one past
        ' the block start. For example, annunciator 2 gives 1512, so the write goes to 1513.
        Dim address As Integer = annCtrl.Annunciator_Number * 4 + 1504

        Dim selected_Index As Integer = annCtrl.Mode_Select.SelectedIndex
        ' The chosen item's Value, not its position in the list, is the mode code sent to the
        ' device.
        selected_Index = CInt(annCtrl.Mode_Select.Items(selected_Index).Value)

        Peldenor.App.Common.DeviceProxy.ControllerInstance.WriteIntValue(1 + address, CUShort(selected_Index))

        annCtrl.Update_Button.Visible = False
        retVal = True
        Return retVal
    End Function

    Private Sub Annunciators_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Checking rbtn1 raises its CheckedChanged, so annunciator 0 is loaded when the form
        ' opens.
        Me.rbtn1.Checked = True
        ' Buttons 3 to 6, which select annunciators 2 to 5, work only with a six-digit display.
        Me.rbtn3.Enabled = Is6DigitDisplay
        Me.rbtn4.Enabled = Is6DigitDisplay
        Me.rbtn5.Enabled = Is6DigitDisplay
        Me.rbtn6.Enabled = Is6DigitDisplay
    End Sub

    Private Sub rbtn1_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn1.CheckedChanged
        If (rbtn1.Checked) Then
            Refresh_Annunciator_Configuration(0)
        End If
    End Sub

    Private Sub rbtn2_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn2.CheckedChanged
        If (rbtn2.Checked) Then
            Refresh_Annunciator_Configuration(1)
        End If
    End Sub

    Private Sub rbtn3_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn3.CheckedChanged
        If (rbtn3.Checked) Then
            Refresh_Annunciator_Configuration(2)
        End If
    End Sub

    Private Sub rbtn4_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn4.CheckedChanged
        If (rbtn4.Checked) Then
            Refresh_Annunciator_Configuration(3)
        End If
    End Sub

    Private Sub rbtn5_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn5.CheckedChanged
        If (rbtn5.Checked) Then
            Refresh_Annunciator_Configuration(4)
        End If
    End Sub

    Private Sub rbtn6_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn6.CheckedChanged
        If (rbtn6.Checked) Then
            Refresh_Annunciator_Configuration(5)
        End If
    End Sub

    Public Function Refresh_Annunciator_Configuration(ByVal index As Short) As Boolean
        Dim retVal As Boolean = False
        annunciatorCtrl.Build_List()
        ' This uses the same address formula as Update_Annunciator_Configuration, so reads and
        ' writes hit the same register.
        Dim address As Integer = (index * 4 + 1504)
        Dim a As Integer = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadIntValue(1 + address, 0)
        annunciatorCtrl.Annunciator_Number = index

        annunciatorCtrl.Annunciator_Mode = CType(a, Annunciator.Annunciator_Modes)
        annunciatorCtrl.Update_Button.Visible = False
        retVal = True

        Return retVal
    End Function

End Class

' Edits the auxiliary input scaling held on the controller: one set of reading and input values
' for each of four input types, plus which type is active. Refresh_Configuration copies 16 floats
' and the type from the controller into the public fields. The view selector (0 to 3) then picks
' which set the four scale boxes show, and every box handler writes back into the fields of that
' same set. Update_Configuration writes all fields and the type back to the controller. Any edit
' shows the Update button, and a successful refresh or update hides it again.
Option Strict On
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common


Public Class AuxInput

#Region " Form Behavior"

    ''' <summary>
    ''' Any exception from the writes is not caught in Update_Configuration, so it surfaces here in
    ''' the click handler.
    ''' </summary>
    Private Sub Update_Button_Click(sender As Object, e As EventArgs) Handles Update_Button.Click
        Update_Configuration()
    End Sub 'Update Button

    Private Sub Refresh_Button_Click(sender As Object, e As EventArgs) Handles Refresh_Button.Click
        Refresh_Configuration()
    End Sub


    ''' <summary>
    ''' Returns True only when every read and the box reload finish without an exception. On failure
    ''' the message is shown and the button visibility is left as it was.
    ''' </summary>
    Public Function Refresh_Configuration() As Boolean
        Refresh_Configuration = False
        Try
            ' The four sets sit in one block starting here, 8 addresses per set and 2 per float.
            ' For example, 0-10 IN2 is read from Base_0 + 16 + 6 = &H3EE.
            Dim Base_0 As Integer = &H3D8
            Dim Base_1 As Integer

            Base_1 = Base_0

            ' Within each set the order is RD1, IN1, RD2, IN2. Update_Configuration must use the
            ' same offsets so that a refresh followed by an update round-trips.
            Auxilliary_4_20_RD1 = DeviceProxy.ControllerInstance.ReadFloatValue(0 + Base_1, 0)
            Auxilliary_4_20_IN1 = DeviceProxy.ControllerInstance.ReadFloatValue(2 + Base_1, 0)
            Auxilliary_4_20_RD2 = DeviceProxy.ControllerInstance.ReadFloatValue(4 + Base_1, 0)
            Auxilliary_4_20_IN2 = DeviceProxy.ControllerInstance.ReadFloatValue(6 + Base_1, 0)


            ' Same layout as the first set, moved one set (8 addresses) further on.
            Base_1 = Base_0 + 8
            Auxilliary_0_24_RD1 = DeviceProxy.ControllerInstance.ReadFloatValue(0 + Base_1, 0)
            Auxilliary_0_24_IN1 = DeviceProxy.ControllerInstance.ReadFloatValue(2 + Base_1, 0)
            Auxilliary_0_24_RD2 = DeviceProxy.ControllerInstance.ReadFloatValue(4 + Base_1, 0)
            Auxilliary_0_24_IN2 = DeviceProxy.ControllerInstance.ReadFloatValue(6 + Base_1, 0)


            Base_1 = Base_0 + 16
            Auxilliary_0_10_RD1 = DeviceProxy.ControllerInstance.ReadFloatValue(0 + Base_1, 0)
            Auxilliary_0_10_IN1 = DeviceProxy.ControllerInstance.ReadFloatValue(2 + Base_1, 0)
            Auxilliary_0_10_RD2 = DeviceProxy.ControllerInstance.ReadFloatValue(4 + Base_1, 0)
            Auxilliary_0_10_IN2 = DeviceProxy.ControllerInstance.ReadFloatValue(6 + Base_1, 0)


            Base_1 = Base_0 + 24
            Auxilliary_0_1_RD1 = DeviceProxy.ControllerInstance.ReadFloatValue(0 + Base_1, 0)
            Auxilliary_0_1_IN1 = DeviceProxy.ControllerInstance.ReadFloatValue(2 + Base_1, 0)
            Auxilliary_0_1_RD2 = DeviceProxy.ControllerInstance.ReadFloatValue(4 + Base_1, 0)
            Auxilliary_0_1_IN2 = DeviceProxy.ControllerInstance.ReadFloatValue(6 + Base_1, 0)


            ' Checking the matching radio button fires its CheckedChanged handler. That handler
            ' sets the view selector, whose ValueChanged handler reloads the boxes and shows the
            ' Update button.
            Encode_Auxilliary_Type(CType(DeviceProxy.ControllerInstance.ReadIntValue(976, 0), Auxiliary_Types))
            ' Without a change (4-20 mA on opening, or a refresh) no event loads the boxes, so load them here.
            Select_Auxilliary_Type(CInt(Auxiliary_View_Select.Value))

        Catch ex As Exception
            ' The error is shown to the user and False is returned. Fields already read before the
            ' failure keep their new values.
            MessageBox.Show(ex.Message)
            Return False
        End Try

        ' The event chain above, and the box ValueChanged handlers fired by the reload, make the
        ' Update button visible. Hiding it here marks the freshly read values as unchanged.
        Update_Button.Visible = False
        Refresh_Configuration = True

    End Function


    ''' <summary>
    ''' A value matching none of the four cases leaves every radio button unchanged. In that case
    ''' the boxes show whatever set the view selector already points at.
    ''' </summary>
    Private Sub Encode_Auxilliary_Type(ByVal Value As Auxiliary_Types)
        Select Case Value
            Case Auxiliary_Types.am_4_20ma
                Auxiliary_4_20.Checked = True
            Case Auxiliary_Types.am_0_24ma
                Auxiliary_0_24.Checked = True
            Case Auxiliary_Types.am_0_10vdc
                Auxiliary_0_10.Checked = True
            Case Auxiliary_Types.am_0_1vdc
                Auxiliary_0_1.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Setting the Value inside this handler raises ValueChanged again. The nested call loads the
    ''' boxes, then the outer call loads them a second time with the same value.
    ''' </summary>
    Private Sub Auxilliary_View_Select_ValueChanged(sender As Object, e As EventArgs) Handles Auxiliary_View_Select.ValueChanged
        ' The selector wraps around, treating Minimum and Maximum as one step past either end.
        ' With Minimum -1 and Maximum 4, stepping up from 3 to 4 lands on 0, and stepping down
        ' from 0 to -1 lands on 3.
        If Auxiliary_View_Select.Value = Auxiliary_View_Select.Maximum Then
            Auxiliary_View_Select.Value = Auxiliary_View_Select.Minimum + 1
        ElseIf Auxiliary_View_Select.Value = Auxiliary_View_Select.Minimum Then
            Auxiliary_View_Select.Value = Auxiliary_View_Select.Maximum - 1
        End If
        Select_Auxilliary_Type(CInt(Auxiliary_View_Select.Value))
    End Sub


    ''' <summary>
    ''' Highlights the radio button for the chosen set and copies that set's four fields into the
    ''' scale boxes. Values other than 0 to 3 change nothing.
    ''' </summary>
    Private Sub Select_Auxilliary_Type(ByVal Auxilliary_Select As Integer)
        Select Case Auxilliary_Select
            Case 0
                Auxiliary_4_20.BackColor = Color.Aqua
                Auxiliary_0_24.BackColor = Color.AliceBlue
                Auxiliary_0_10.BackColor = Color.AliceBlue
                Auxiliary_0_1.BackColor = Color.AliceBlue
                ' Each assignment fires that box's ValueChanged handler. The handler writes the
                ' same value back into the field of the current view and shows the Update button.
                Scale_Reading_1.Value = CDec(Auxilliary_4_20_RD1)
                Scale_Reading_2.Value = CDec(Auxilliary_4_20_RD2)
                Scale_Input_1.Value = CDec(Auxilliary_4_20_IN1)
                Scale_Input_2.Value = CDec(Auxilliary_4_20_IN2)

            Case 1
                Auxiliary_4_20.BackColor = Color.AliceBlue
                Auxiliary_0_24.BackColor = Color.Aqua
                Auxiliary_0_10.BackColor = Color.AliceBlue
                Auxiliary_0_1.BackColor = Color.AliceBlue
                Scale_Reading_1.Value = CDec(Auxilliary_0_24_RD1)
                Scale_Reading_2.Value = CDec(Auxilliary_0_24_RD2)
                Scale_Input_1.Value = CDec(Auxilliary_0_24_IN1)
                Scale_Input_2.Value = CDec(Auxilliary_0_24_IN2)

            Case 2
                Auxiliary_4_20.BackColor = Color.AliceBlue
                Auxiliary_0_24.BackColor = Color.AliceBlue
                Auxiliary_0_10.BackColor = Color.Aqua
                Auxiliary_0_1.BackColor = Color.AliceBlue
                Scale_Reading_1.Value = CDec(Auxilliary_0_10_RD1)
                Scale_Reading_2.Value = CDec(Auxilliary_0_10_RD2)
                Scale_Input_1.Value = CDec(Auxilliary_0_10_IN1)
                Scale_Input_2.Value = CDec(Auxilliary_0_10_IN2)

            Case 3
                Auxiliary_4_20.BackColor = Color.AliceBlue
                Auxiliary_0_24.BackColor = Color.AliceBlue
                Auxiliary_0_10.BackColor = Color.AliceBlue
                Auxiliary_0_1.BackColor = Color.Aqua
                Scale_Reading_1.Value = CDec(Auxilliary_0_1_RD1)
                Scale_Reading_2.Value = CDec(Auxilliary_0_1_RD2)
                Scale_Input_1.Value = CDec(Auxilliary_0_1_IN1)
                Scale_Input_2.Value = CDec(Auxilliary_0_1_IN2)
        End Select
    End Sub

    ''' <summary>
    ''' All four sets are written, not only the active type's set. A set the user never viewed is
    ''' written back with whatever the last refresh read, or 0 if no refresh has succeeded. Nothing
    ''' here catches exceptions, so a failed write leaves the earlier writes applied and the button
    ''' still visible.
    ''' </summary>
    Public Function Update_Configuration() As Boolean
        Update_Configuration = False
        Dim Base_0 As Integer = &H3D8
        Dim Base_1 As Integer

        Base_1 = Base_0
        ' Offsets mirror Refresh_Configuration exactly: base plus 0, 2, 4, 6 for RD1, IN1, RD2,
        ' IN2.
        DeviceProxy.ControllerInstance.WriteFloatValue(0 + Base_1, Auxilliary_4_20_RD1)
        DeviceProxy.ControllerInstance.WriteFloatValue(2 + Base_1, Auxilliary_4_20_IN1)
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + Base_1, Auxilliary_4_20_RD2)
        DeviceProxy.ControllerInstance.WriteFloatValue(6 + Base_1, Auxilliary_4_20_IN2)

        Base_1 = Base_0 + 8
        DeviceProxy.ControllerInstance.WriteFloatValue(0 + Base_1, Auxilliary_0_24_RD1)
        DeviceProxy.ControllerInstance.WriteFloatValue(2 + Base_1, Auxilliary_0_24_IN1)
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + Base_1, Auxilliary_0_24_RD2)
        DeviceProxy.ControllerInstance.WriteFloatValue(6 + Base_1, Auxilliary_0_24_IN2)

        Base_1 = Base_0 + 16
        DeviceProxy.ControllerInstance.WriteFloatValue(0 + Base_1, Auxilliary_0_10_RD1)
        DeviceProxy.ControllerInstance.WriteFloatValue(2 + Base_1, Auxilliary_0_10_IN1)
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + Base_1, Auxilliary_0_10_RD2)
        DeviceProxy.ControllerInstance.WriteFloatValue(6 + Base_1, Auxilliary_0_10_IN2)

        Base_1 = Base_0 + 24
        DeviceProxy.ControllerInstance.WriteFloatValue(0 + Base_1, Auxilliary_0_1_RD1)
        DeviceProxy.ControllerInstance.WriteFloatValue(2 + Base_1, Auxilliary_0_1_IN1)
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + Base_1, Auxilliary_0_1_RD2)
        DeviceProxy.ControllerInstance.WriteFloatValue(6 + Base_1, Auxilliary_0_1_IN2)

        ' Uses the same numbering as the view selector cases 0 to 3. If no radio button is
        ' checked, the type written is 0.
        Dim AuxType As Integer = 0
        If Auxiliary_4_20.Checked Then
            AuxType = 0
        ElseIf Auxiliary_0_24.Checked Then
            AuxType = 1
        ElseIf Auxiliary_0_10.Checked Then
            AuxType = 2
        ElseIf Auxiliary_0_1.Checked Then
            AuxType = 3
        End If

        'Updating the Auxiliary Type
        DeviceProxy.ControllerInstance.WriteIntValue(976, CUShort(AuxType))

        ' Reached only when every write returned without an exception.
        Update_Button.Visible = False
        Update_Configuration = True
    End Function

    ''' <summary>
    ''' Only the newly checked button acts, because the one being unchecked also raises
    ''' CheckedChanged but fails the test. Moving the view makes the boxes show that type's set.
    ''' </summary>
    Private Sub Auxiliary_4_20_CheckedChanged(sender As Object, e As EventArgs) Handles Auxiliary_4_20.CheckedChanged
        If (Auxiliary_4_20.Checked) Then
            Auxiliary_View_Select.Value = 0
            Update_Button.Visible = True
        End If
    End Sub

    Private Sub Auxiliary_0_24_CheckedChanged(sender As Object, e As EventArgs) Handles Auxiliary_0_24.CheckedChanged
        If (Auxiliary_0_24.Checked) Then
            Auxiliary_View_Select.Value = 1
            Update_Button.Visible = True
        End If
    End Sub

    Private Sub Auxiliary_0_10_CheckedChanged(sender As Object, e As EventArgs) Handles Auxiliary_0_10.CheckedChanged

        If (Auxiliary_0_10.Checked) Then
            Auxiliary_View_Select.Value = 2
            Update_Button.Visible = True
        End If
    End Sub

    Private Sub Auxiliary_0_1_CheckedChanged(sender As Object, e As EventArgs) Handles Auxiliary_0_1.CheckedChanged
        If (Auxiliary_0_1.Checked) Then
            Auxiliary_View_Select.Value = 3
            Update_Button.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Stores the box value into RD1 of the set chosen by the view selector. The four box handlers
    ''' differ only in which box and field they use. A view value outside 0 to 3 still shows the
    ''' Update button but stores nothing.
    ''' </summary>
    Private Sub Scale_Reading_1_ValueChanged(sender As Object, e As EventArgs) Handles Scale_Reading_1.ValueChanged
        Update_Button.Visible = True
        If Auxiliary_View_Select.Value = 0 Then
            Auxilliary_4_20_RD1 = Convert.ToSingle(Scale_Reading_1.Value)
        ElseIf Auxiliary_View_Select.Value = 1 Then
            Auxilliary_0_24_RD1 = Convert.ToSingle(Scale_Reading_1.Value)
        ElseIf Auxiliary_View_Select.Value = 2 Then
            Auxilliary_0_10_RD1 = Convert.ToSingle(Scale_Reading_1.Value)
        ElseIf Auxiliary_View_Select.Value = 3 Then
            Auxilliary_0_1_RD1 = Convert.ToSingle(Scale_Reading_1.Value)
        End If
    End Sub

    Private Sub Scale_Reading_2_ValueChanged(sender As Object, e As EventArgs) Handles Scale_Reading_2.ValueChanged
        Update_Button.Visible = True
        If Auxiliary_View_Select.Value = 0 Then
            Auxilliary_4_20_RD2 = Convert.ToSingle(Scale_Reading_2.Value)
        ElseIf Auxiliary_View_Select.Value = 1 Then
            Auxilliary_0_24_RD2 = Convert.ToSingle(Scale_Reading_2.Value)
        ElseIf Auxiliary_View_Select.Value = 2 Then
            Auxilliary_0_10_RD2 = Convert.ToSingle(Scale_Reading_2.Value)
        ElseIf Auxiliary_View_Select.Value = 3 Then
            Auxilliary_0_1_RD2 = Convert.ToSingle(Scale_Reading_2.Value)
        End If
    End Sub

    Private Sub Scale_Input_1_ValueChanged(sender As Object, e As EventArgs) Handles Scale_Input_1.ValueChanged
        Update_Button.Visible = True
        If Auxiliary_View_Select.Value = 0 Then
            Auxilliary_4_20_IN1 = Convert.ToSingle(Scale_Input_1.Value)
        ElseIf Auxiliary_View_Select.Value = 1 Then
            Auxilliary_0_24_IN1 = Convert.ToSingle(Scale_Input_1.Value)
        ElseIf Auxiliary_View_Select.Value = 2 Then
            Auxilliary_0_10_IN1 = Convert.ToSingle(Scale_Input_1.Value)
        ElseIf Auxiliary_View_Select.Value = 3 Then
            Auxilliary_0_1_IN1 = Convert.ToSingle(Scale_Input_1.Value)
        End If
    End Sub

    Private Sub Scale_Input_2_ValueChanged(sender As Object, e As EventArgs) Handles Scale_Input_2.ValueChanged
        Update_Button.Visible = True
        If Auxiliary_View_Select.Value = 0 Then
            Auxilliary_4_20_IN2 = Convert.ToSingle(Scale_Input_2.Value)
        ElseIf Auxiliary_View_Select.Value = 1 Then
            Auxilliary_0_24_IN2 = Convert.ToSingle(Scale_Input_2.Value)
        ElseIf Auxiliary_View_Select.Value = 2 Then
            Auxilliary_0_10_IN2 = Convert.ToSingle(Scale_Input_2.Value)
        ElseIf Auxiliary_View_Select.Value = 3 Then
            Auxilliary_0_1_IN2 = Convert.ToSingle(Scale_Input_2.Value)
        End If
    End Sub

    ''' <summary>
    ''' Reading the device on load fills the fields and the boxes before the user can edit anything.
    ''' </summary>
    Private Sub AuxInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Refresh_Configuration()
    End Sub
#End Region

#Region " Local Property Variables "

    ''' <summary>
    ''' These fields are the only copy of the scale values between a device read and a device write.
    ''' Both the box handlers and Update_Configuration read them, and they start at 0 until a
    ''' refresh succeeds.
    ''' </summary>
    Public Auxilliary_4_20_RD1 As Single
    Public Auxilliary_4_20_IN1 As Single
    Public Auxilliary_4_20_RD2 As Single
    Public Auxilliary_4_20_IN2 As Single

    Public Auxilliary_0_24_RD1 As Single
    Public Auxilliary_0_24_IN1 As Single
    Public Auxilliary_0_24_RD2 As Single
    Public Auxilliary_0_24_IN2 As Single

    Public Auxilliary_0_10_RD1 As Single
    Public Auxilliary_0_10_IN1 As Single
    Public Auxilliary_0_10_RD2 As Single
    Public Auxilliary_0_10_IN2 As Single

    Public Auxilliary_0_1_RD1 As Single
    Public Auxilliary_0_1_IN1 As Single
    Public Auxilliary_0_1_RD2 As Single
    Public Auxilliary_0_1_IN2 As Single

#End Region

End Class

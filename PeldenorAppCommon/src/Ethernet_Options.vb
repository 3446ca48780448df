''' <summary>
''' Collects an address and port as text, starting from the saved settings. Apply copies the boxes
''' into the public fields and, when Save_As_Defaults is ticked, writes them back to the settings;
''' Cancel leaves the fields unchanged.
''' </summary>
Public Class Ethernet_Options

    Public IP_Address As String = My.Settings.IP_Address
    Public Port As String = My.Settings.Port

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Apply_Button_Click(sender As System.Object, e As System.EventArgs) Handles Apply_Button.Click
        Dim portNumber As Integer
        ' The whole-number check runs only when saving, so text such as "80a" still reaches Port
        ' when the box is unticked.
        If Save_As_Defaults.Checked AndAlso Not Integer.TryParse(Port_Box.Text, portNumber) Then
            System.Windows.Forms.MessageBox.Show("Port must be a whole number.", "Ethernet Options")
            Port_Box.Focus()
            Exit Sub
        End If

        Me.IP_Address = IP_Address_Box.Text
        Me.Port = Port_Box.Text

        If Save_As_Defaults.Checked Then
            My.Settings.IP_Address = Me.IP_Address
            ' The port text was checked as a whole number above.
            My.Settings.Port = portNumber
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class

' Dialog for editing an Ethernet IP address and port, seeded from saved settings. Apply copies the
' boxes into the public fields and can save them as defaults. TCP/IP format pins the port at 502.
Imports System.Windows.Forms

Public Class Ethernet_Options
	Public IP_Address As String = My.Settings.IP_Address
	Public Port As String = My.Settings.Port
	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub Apply_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
		IP_Address = IP_Address_Box.Text
		' In TCP/IP format the box is locked at 502, so its text is ignored and Port keeps its
		' earlier value.
		If Not My.Settings.TCPIP_Format Then Port = Port_Box.Text
		If Save_As_Defaults.Checked Then
			My.Settings.IP_Address = IP_Address
			If Not My.Settings.TCPIP_Format Then My.Settings.Port = Port
		End If

		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub


	Private Sub Ethernet_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		IP_Address_Box.Text = IP_Address
		If My.Settings.TCPIP_Format Then
			Port_Box.Text = "502"
			Port_Box.Enabled = False
		Else
			Port_Box.Text = Port
			Port_Box.Enabled = True
		End If


	End Sub
End Class

Imports System.IO.Ports

Public Class OptionsTests
    Inherits AppCommonTest

    <Fact>
    Public Sub SerialOptions_OpensWithTheSavedValues_AndSavesNewDefaults()
        ' The settings are set to non-default values, so the form's controls can only show them if
        ' it reads from Settings.
        Settings.BaudRate = 19200
        Settings.Parity = Parity.Odd
        Settings.StopBits = StopBits.Two
        Settings.DataBits = 7
        Dim form As New SerialOptions()
        form.Show()
        ' These are the combo boxes' display texts. For example, the baud rate 19200 is shown as
        ' "19,200".
        Assert.Equal({"19,200", "Odd", "2 Bit", "7 Bits"}, {form.BaudRate_Select.Text, form.Parity_Select.Text, form.StopBits_Select.Text, form.DataBits_Select.Text})

        ' Index 6 of the baud list is 115200, as the check after Apply shows.
        form.BaudRate_Select.SelectedIndex = 6
        form.Save_As_Defaults.Checked = True
        form.Apply_Button.PerformClick()

        Assert.Equal(DialogResult.OK, form.DialogResult)
        Assert.Equal(115200, Settings.BaudRate)
        ' A field the user did not change keeps its saved value when defaults are saved.
        Assert.Equal(Parity.Odd, Settings.Parity)
    End Sub

    <Fact>
    Public Sub EthernetOptions_SavesTheTypedAddressAndPortAsDefaults()
        Settings.IP_Address = "10.0.0.5"
        Settings.Port = 2000
        Dim form As New Ethernet_Options()
        ' The constructor loads the saved address and port into these properties before the form
        ' is shown.
        Assert.Equal({"10.0.0.5", "2000"}, {form.IP_Address, form.Port})
        form.Show()
        form.IP_Address_Box.Text = "127.0.0.1"
        ' An empty port is refused with a message, and Settings.Port keeps 2000.
        form.Port_Box.Text = ""
        Using modal As New ModalDriver()
            form.Apply_Button.PerformClick()
            Assert.Equal("Port must be a whole number.", Assert.Single(modal.Messages))
        End Using
        Assert.Equal(2000, Settings.Port)
        form.Port_Box.Text = "1502"
        ' With a whole-number port, Apply closes the form with OK and both fields reach the
        ' settings.
        form.Apply_Button.PerformClick()

        Assert.Equal(DialogResult.OK, form.DialogResult)
        Assert.Equal("127.0.0.1", Settings.IP_Address)
        Assert.Equal(1502, Settings.Port)
    End Sub
End Class

''' <summary>
''' Dialog form that edits serial port settings. The fields start from the saved application
''' settings, Load selects the matching list entries, and Apply maps the chosen indices back into
''' the fields. The caller reads the public fields after the dialog closes with OK. When the save
''' box is checked, the values are also written to the application settings.
''' </summary>
Public Class SerialOptions
    Public Baudrate As Integer = My.Settings.BaudRate
    Public Parity As System.IO.Ports.Parity = My.Settings.Parity
    Public StopBits As System.IO.Ports.StopBits = My.Settings.StopBits
    Public Databits As Integer = My.Settings.DataBits


    Private Sub Apply_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply_Button.Click
        Try
            ' Each index maps to a baud rate in list order, so index 4 gives 19200. With no
            ' selection (index -1) the field keeps its value.
            Select Case BaudRate_Select.SelectedIndex
                Case 0
                    Baudrate = 1200
                Case 1
                    Baudrate = 2400
                Case 2
                    Baudrate = 4800
                Case 3
                    Baudrate = 9600
                Case 4
                    Baudrate = 19200
                Case 5
                    Baudrate = 57600
                Case 6
                    Baudrate = 115200
            End Select

            Select Case Parity_Select.SelectedIndex
                Case 0
                    Parity = IO.Ports.Parity.Even
                Case 1
                    Parity = IO.Ports.Parity.Odd
                Case 2
                    Parity = IO.Ports.Parity.None
            End Select

            ' Any index other than 0, including no selection, yields two stop bits.
            If StopBits_Select.SelectedIndex = 0 Then
                StopBits = IO.Ports.StopBits.One
            Else
                StopBits = IO.Ports.StopBits.Two
            End If

            ' Likewise, any index but 0 yields 8 data bits.
            If DataBits_Select.SelectedIndex = 0 Then
                Databits = 7
            Else
                Databits = 8
            End If
        Catch ex As Exception
            MsgBox("Comm configuration not supported", MsgBoxStyle.Exclamation)
        End Try
        If Save_As_Defaults.Checked() Then
            My.Settings.BaudRate = Baudrate
            My.Settings.Parity = Parity
            My.Settings.StopBits = StopBits
            My.Settings.DataBits = Databits
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SerialOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A saved value must match a list entry exactly. An unlisted rate such as 38400 leaves the
        ' selection unchanged, and Apply then keeps the field's value.
        Select Case Baudrate
            Case 1200
                BaudRate_Select.SelectedIndex = 0
            Case 2400
                BaudRate_Select.SelectedIndex = 1
            Case 4800
                BaudRate_Select.SelectedIndex = 2
            Case 9600
                BaudRate_Select.SelectedIndex = 3
            Case 19200
                BaudRate_Select.SelectedIndex = 4
            Case 57600
                BaudRate_Select.SelectedIndex = 5
            Case 115200
                BaudRate_Select.SelectedIndex = 6
        End Select


        ' The same exact-match rule applies to parity, stop bits and data bits; for example, Mark
        ' parity selects no entry.
        Select Case Parity
            Case IO.Ports.Parity.Even
                Parity_Select.SelectedIndex = 0
            Case IO.Ports.Parity.Odd
                Parity_Select.SelectedIndex = 1
            Case IO.Ports.Parity.None
                Parity_Select.SelectedIndex = 2
        End Select


        Select Case StopBits
            Case IO.Ports.StopBits.One
                StopBits_Select.SelectedIndex = 0
            Case IO.Ports.StopBits.Two
                StopBits_Select.SelectedIndex = 1
        End Select


        Select Case Databits
            Case 7
                DataBits_Select.SelectedIndex = 0
            Case 8
                DataBits_Select.SelectedIndex = 1
        End Select



    End Sub
End Class

' Shows and edits the device's communication settings for three channels (USB, Ethernet, serial)
' and the serial-line parameters, by reading and writing numbered controller registers through
' DeviceProxy.ControllerInstance. On load the form enables every channel page, disables pages
' ruled out by the device feature word or by the proxy's CommType, and then fills all pages from
' the device. Each channel's settings sit in a 32-register block chosen by its control's Tag, and
' the serial-line settings sit at registers 1616 to 1620. Refresh methods copy register values
' into controls and hide the matching update button; update methods write control values back and
' hide it too.
Imports Peldenor.Sensor
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common


Public Class Comms
    ''' <summary>
    ''' Declared with upper bound 3, so it has four slots, but only indexes 0 to 2 are filled, in
    ''' USB, Ethernet, serial order.
    ''' </summary>
    Public CommControls(3) As CommControl

    Private Sub Comms_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim Device_Features As UInt32

        ' Refresh_Configuration repeats these assignments, so it does not depend on this handler
        ' having run first.
        CommControls(0) = USB_CommControl
        CommControls(1) = ETH_CommControl
        CommControls(2) = SER_CommControl

        ' Every page starts enabled; the checks below can only turn pages off.
        USB_CommControl.Enabled = True
        ETH_CommControl.Enabled = True
        SER_CommControl.Enabled = True
        Serial_Parameter_Box.Enabled = True
        'The following code checks product capabilities
        Device_Features = DeviceProxy.ControllerInstance.ReadLongValue(PlatinumRegisters.DEVICE_FEATURE, 0)

        ' Each option is one bit of the feature word: 2097152 is bit 21 (Ethernet) and 4194304 is
        ' bit 22 (serial). A clear bit means the option is missing. For example, a word of 2097152
        ' keeps Ethernet and disables the serial page together with its line-parameter box.
        Dim Product_Lacks_Ethernet_Option As Boolean = False
        Product_Lacks_Ethernet_Option = (Device_Features And 2097152UL) = 0UL
        Dim Product_Lacks_Serial_Option As Boolean = ((Device_Features And 4194304UL) = 0UL)
        If Product_Lacks_Ethernet_Option Then
            ETH_CommControl.Enabled = False
        End If
        If Product_Lacks_Serial_Option Then
            SER_CommControl.Enabled = False
            Serial_Parameter_Box.Enabled = False
        End If

        ' With no proxy instance, only the feature bits decide. Otherwise one more page is
        ' disabled: CommType 2 disables Ethernet, 1 disables serial and its parameters, and 0
        ' disables USB. Other values change nothing.
        If DeviceProxy.ProxyInstance IsNot Nothing Then
            Select Case DeviceProxy.ProxyInstance.CommType
                Case 2
                    ETH_CommControl.Enabled = False
                Case 1
                    SER_CommControl.Enabled = False
                    Serial_Parameter_Box.Enabled = False
                Case 0
                    USB_CommControl.Enabled = False
            End Select
        End If

        Refresh_Configuration()

    End Sub

    ''' <summary>
    ''' Reads all three channel blocks and then the serial-line registers. The function returns True
    ''' whenever it finishes.
    ''' </summary>
    Public Function Refresh_Configuration() As Boolean
        Dim retVal As Boolean
        Dim Return_Value As Boolean = True

        CommControls(0) = USB_CommControl
        CommControls(1) = ETH_CommControl
        CommControls(2) = SER_CommControl

        For i As Integer = 0 To 2
            Return_Value = Return_Value And Refresh_Comm_Configuration(CommControls(i))
        Next

        Refresh_Serial_Parameters_Configuration()

        retVal = True
        Return retVal

    End Function

    ''' <summary>
    ''' The register block starts at Tag * 32 + 1536. Tag 0 gives 1536, Tag 1 gives 1568 and Tag 2
    ''' gives 1600. Offsets inside the block are 0 protocol, 2 mode, 4 continuous rate (float), 6 to
    ''' 12 record flags, 13 address and 14 Modbus mode. The function has no declared return type, so
    ''' it returns an Object that holds True.
    ''' </summary>
    Public Function Refresh_Comm_Configuration(ByRef commCtrl As Platinum.CommControl)
        Dim retVal As Boolean = False

        Dim base As Integer = CInt((commCtrl.Tag * 32) + 1536)

        commCtrl.Device_Address = DeviceProxy.ControllerInstance.ReadIntValue(13 + base, 0)
        commCtrl.Protocol = DeviceProxy.ControllerInstance.ReadIntValue(0 + base, 0)
        commCtrl.Peldenor_Mode = DeviceProxy.ControllerInstance.ReadIntValue(2 + base, 0)
        commCtrl.Continuous_Rate = DeviceProxy.ControllerInstance.ReadFloatValue(4 + base, 0)
        commCtrl.Record_Status = DeviceProxy.ControllerInstance.ReadIntValue(6 + base, 0)
        commCtrl.Record_Reading = DeviceProxy.ControllerInstance.ReadIntValue(7 + base, 0)
        commCtrl.Record_Peak = DeviceProxy.ControllerInstance.ReadIntValue(8 + base, 0)
        commCtrl.Record_Valley = DeviceProxy.ControllerInstance.ReadIntValue(9 + base, 0)
        commCtrl.Record_Units = DeviceProxy.ControllerInstance.ReadIntValue(10 + base, 0)
        commCtrl.Record_Separator = DeviceProxy.ControllerInstance.ReadIntValue(11 + base, 0)
        commCtrl.Record_Terminator = DeviceProxy.ControllerInstance.ReadIntValue(12 + base, 0)
        commCtrl.Modbus_Mode = DeviceProxy.ControllerInstance.ReadIntValue(14 + base, 0)
        ' The button is hidden after every field is loaded, so the page starts with no pending
        ' edit.
        commCtrl.Update_Button.Visible = False
        retVal = True
        Return retVal
    End Function

    ''' <summary>
    ''' The explicit cases give the same bases as the Tag * 32 + 1536 formula used when reading. Any
    ''' other Tag returns False before any register is written.
    ''' </summary>
    Public Function Update_Comm_Configuration(ByRef commCtrl As Platinum.CommControl) As Boolean
        Dim aLongValue As UInt32
        Dim aFloatValue As Single
        Dim base As Integer
        Select Case commCtrl.Tag
            Case 0
                base = 1536
            Case 1
                base = 1568
            Case 2
                base = 1600
            Case Else
                Return False
        End Select
        ' A value of 0 selects the Peldenor protocol, and 1 selects any other choice.
        If commCtrl.Peldenor_Protocol.Checked() Then
            aLongValue = 0
        Else
            aLongValue = 1
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(0 + base, aLongValue)
        ' Each checkbox or radio button below is written as 1 when checked and 0 when not, at the
        ' same offset the refresh reads it from.
        If commCtrl.Peldenor_Cont_Mode.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(2 + base, aLongValue)

        aFloatValue = commCtrl.Cont_Rate.Value
        DeviceProxy.ControllerInstance.WriteFloatValue(4 + base, aFloatValue)
        If commCtrl.Cont_Status.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(6 + base, aLongValue)
        If commCtrl.Cont_Reading.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(7 + base, aLongValue)

        aLongValue = (If(commCtrl.Cont_Peak.Checked, 1, 0))

        DeviceProxy.ControllerInstance.WriteIntValue(8 + base, aLongValue)

        If commCtrl.Cont_Valley.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(9 + base, aLongValue)
        If commCtrl.Cont_Units.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(10 + base, aLongValue)

        ' CR_LF is stored at offset 12, which the refresh reads back as Record_Terminator.
        ' CR_Separator is stored at offset 11, which it reads as Record_Separator.
        If commCtrl.CR_LF.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(12 + base, aLongValue)

        If commCtrl.CR_Separator.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(11 + base, aLongValue)

        If commCtrl.Modbus_Ascii.Checked Then
            aLongValue = 1
        Else
            aLongValue = 0
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(14 + base, aLongValue)
        ' The address is written last, at offset 13, after all the other settings.
        aLongValue = commCtrl.Address_Select.Value
        DeviceProxy.ControllerInstance.WriteIntValue(13 + base, aLongValue)
        commCtrl.Update_Button.Visible = False
        Return True
    End Function


    ''' <summary>
    ''' Register 1616 lies inside the serial channel's block (1600 to 1631), at offset 16. A value
    ''' of 0 checks RS232 and any other value checks RS485. Registers 1617 to 1620 are used directly
    ''' as list indexes, so each list's item order must match the device's numbering. If a value is
    ''' outside a list's range, the SelectedIndex assignment throws.
    ''' </summary>
    Public Function Refresh_Serial_Parameters_Configuration()

        Dim retVal As Boolean = False
        'Read Serial Parameters
        If DeviceProxy.ControllerInstance.ReadIntValue(1616, 0) = 0 Then
            Serial_RS232.Checked = True
        Else
            Serial_RS485.Checked = True
        End If
        Baud_Rate_Select.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(1617, 0))
        Parity_Select.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(1618, 0))
        Data_Bits_Select.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(1619, 0))
        Stop_Bits_Select.SelectedIndex = CInt(DeviceProxy.ControllerInstance.ReadIntValue(1620, 0))
        ' Setting Checked and SelectedIndex above fires the change handlers, which show this
        ' button. It must be hidden last, or the page would look edited right after a refresh.
        Serial_Parameters_Update_Button.Visible = False

        retVal = True
        Return retVal

    End Function

    Private Sub Refresh_Button_Click(sender As System.Object, e As System.EventArgs)
        Refresh_Configuration()
    End Sub

    ''' <summary>
    ''' Each serial-setting edit shows the update button to flag unsaved changes. A refresh or a
    ''' successful write hides it again.
    ''' </summary>
    Private Sub Stop_Bits_Select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Stop_Bits_Select.SelectedIndexChanged
        Serial_Parameters_Update_Button.Visible = True
    End Sub

    Private Sub Parity_Select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Parity_Select.SelectedIndexChanged
        Serial_Parameters_Update_Button.Visible = True
    End Sub

    Private Sub Data_Bits_Select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Data_Bits_Select.SelectedIndexChanged
        Serial_Parameters_Update_Button.Visible = True
    End Sub

    Private Sub Baud_Rate_Select_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Baud_Rate_Select.SelectedIndexChanged
        Serial_Parameters_Update_Button.Visible = True
    End Sub
    ''' <summary>
    ''' Only RS485 is handled. Switching between the two radio buttons changes RS485's state in both
    ''' directions, so this handler covers every switch.
    ''' </summary>
    Private Sub Serial_RS485_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Serial_RS485.CheckedChanged
        Serial_Parameters_Update_Button.Visible = True
    End Sub

    Private Sub Serial_Parameters_Update_Button_Click(sender As System.Object, e As System.EventArgs) Handles Serial_Parameters_Update_Button.Click
        Serial_Parameters_Update()
    End Sub


    ''' <summary>
    ''' The reverse of Refresh_Serial_Parameters_Configuration: RS232 writes 0 and RS485 writes 1 to
    ''' 1616. Each list's SelectedIndex is written unchanged to 1617 to 1620.
    ''' </summary>
    Public Function Serial_Parameters_Update() As Boolean
        Dim bRetVal As Boolean = False
        Dim aLongValue As UInt32

        'Load Serial Paramters from Controls
        If Serial_RS232.Checked() Then
            aLongValue = 0
        Else
            aLongValue = 1
        End If
        DeviceProxy.ControllerInstance.WriteIntValue(1616, aLongValue)
        aLongValue = Baud_Rate_Select.SelectedIndex
        DeviceProxy.ControllerInstance.WriteIntValue(1617, aLongValue)
        aLongValue = Parity_Select.SelectedIndex
        DeviceProxy.ControllerInstance.WriteIntValue(1618, aLongValue)
        aLongValue = Data_Bits_Select.SelectedIndex
        DeviceProxy.ControllerInstance.WriteIntValue(1619, aLongValue)
        aLongValue = Stop_Bits_Select.SelectedIndex
        DeviceProxy.ControllerInstance.WriteIntValue(1620, aLongValue)
        Serial_Parameters_Update_Button.Visible = False
        bRetVal = True

        Return bRetVal

    End Function

    ''' <summary>
    ''' Rereads only the serial-line registers and leaves the channel pages untouched.
    ''' </summary>
    Private Sub Serial_Parameters_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles Serial_Parameters_Refresh.Click

        Refresh_Serial_Parameters_Configuration()

    End Sub

    Private Sub ETH_CommControl_Load(sender As System.Object, e As System.EventArgs)

    End Sub
End Class

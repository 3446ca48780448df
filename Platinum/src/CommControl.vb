''' <summary>
''' A user control that holds one device's communication settings (channel name, address, protocol,
''' Peldenor and Modbus modes, continuous rate and record layout) and exposes them as typed
''' properties. Each property reads or writes its child control directly, with no separate stored
''' copy, except AutoRefresh_Enable. Changing a tracked control shows Update_Button, whether the
''' change comes from the user or from a property setter. Clicking Update_Button hands the whole
''' control to Comms.Update_Comm_Configuration, and Refresh_Button hands it to
''' Comms.Refresh_Comm_Configuration. Handlers on the protocol and continuous-mode buttons enable or
''' disable the dependent group boxes so that only the options that apply can be edited.
''' </summary>
Public Class CommControl
    Public Enum Protocol_Modes
        PELDENOR
        MODBUS
    End Enum
    Public Enum Peldenor_Modes
        COMMAND
        CONTINUOUS
    End Enum
    Public Enum Modbus_Modes
        RTU
        ASCII
        ''' <summary>
        ''' PDU has no radio button here, so the Modbus_Mode getter never returns it and setting it
        ''' changes nothing.
        ''' </summary>
        PDU
    End Enum
    Public Enum Record_Terminators
        CR
        CR_LF
    End Enum
    Public Enum Field_Separators
        SPACE
        CR
    End Enum
    ''' <summary>
    ''' Only a stored flag: no control in this class reads or shows it, and setting it does not show
    ''' Update_Button.
    ''' </summary>
    Private _AutoRefresh_Enable As Boolean
    Public Property AutoRefresh_Enable() As Boolean
        Get
            Return _AutoRefresh_Enable
        End Get
        Set(ByVal value As Boolean)
            _AutoRefresh_Enable = value

        End Set
    End Property

    Public Property Channel_Name() As String
        Get
            Return Channel_Box.Text
        End Get
        Set(ByVal value As String)
            Channel_Box.Text = value
        End Set
    End Property

    Public Property Device_Address() As Integer
        Get
            ' Address_Select.Value is a Decimal, and Convert.ToInt32 rounds it to the nearest
            ' whole number, with halves going to the even neighbour.
            Return Convert.ToInt32(Address_Select.Value)
        End Get
        Set(ByVal value As Integer)
            ' A NumericUpDown throws ArgumentOutOfRangeException for a value outside its Minimum
            ' and Maximum, so callers must pass an address within that range.
            Address_Select.Value = value
        End Set
    End Property

    Public Property Protocol() As Protocol_Modes
        Get
            ' Every state other than Modbus checked reads as PELDENOR, including the state where
            ' neither button is checked.
            Return If(Modbus_Protocol.Checked, Protocol_Modes.MODBUS, Protocol_Modes.PELDENOR)
        End Get

        Set(ByVal value As Protocol_Modes)
            Select Case value
                Case Protocol_Modes.PELDENOR
                    Peldenor_Protocol.Checked = True
                Case Protocol_Modes.MODBUS
                    Modbus_Protocol.Checked = True
            End Select

        End Set
    End Property

    Public Property Peldenor_Mode() As Peldenor_Modes
        Get
            ' COMMAND is the fallback whenever Peldenor_Cont_Mode is unchecked.
            Return If(Peldenor_Cont_Mode.Checked, Peldenor_Modes.CONTINUOUS, Peldenor_Modes.COMMAND)
        End Get
        Set(ByVal value As Peldenor_Modes)
            Select Case value
                Case Peldenor_Modes.COMMAND
                    Peldenor_Cmd_Mode.Checked = True
                Case Peldenor_Modes.CONTINUOUS
                    Peldenor_Cont_Mode.Checked = True
            End Select
        End Set

    End Property
    Public Property Modbus_Mode() As Modbus_Modes
        Get
            ' RTU is reported whenever Modbus_Ascii is unchecked.
            Return If(Modbus_Ascii.Checked, Modbus_Modes.ASCII, Modbus_Modes.RTU)
        End Get
        Set(ByVal value As Modbus_Modes)
            Select Case value
                Case Modbus_Modes.RTU
                    Modbus_RTU.Checked = True
                Case Modbus_Modes.ASCII
                    Modbus_Ascii.Checked = True
            End Select

        End Set
    End Property

    Public Property Continuous_Rate() As Single
        Get
            Return Convert.ToSingle(Cont_Rate.Value)
        End Get
        Set(ByVal value As Single)
            ' Continuous Rate stay within specification:
            If value >= Convert.ToSingle(Cont_Rate.Minimum) And value <= Convert.ToSingle(Cont_Rate.Maximum) Then
                ' This line runs only after the range check passes, so the assignment cannot
                ' throw. Out-of-range values are dropped silently: with Minimum 1 and Maximum 10,
                ' setting 12 keeps the old rate.
                Cont_Rate.Value = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each of the five Record_ properties mirrors one check box. Setting a different value raises
    ''' that box's CheckedChanged handler, which shows Update_Button.
    ''' </summary>
    Public Property Record_Status() As Boolean
        Get
            Return Cont_Status.Checked
        End Get

        Set(ByVal value As Boolean)
            Cont_Status.Checked = value
        End Set
    End Property
    Public Property Record_Reading() As Boolean
        Get
            Return Cont_Reading.Checked
        End Get

        Set(ByVal value As Boolean)
            Cont_Reading.Checked = value
        End Set
    End Property
    Public Property Record_Peak() As Boolean
        Get
            Return Cont_Peak.Checked
        End Get

        Set(ByVal value As Boolean)
            Cont_Peak.Checked = value
        End Set
    End Property
    Public Property Record_Valley() As Boolean
        Get
            Return Cont_Valley.Checked
        End Get

        Set(ByVal value As Boolean)
            Cont_Valley.Checked = value
        End Set
    End Property
    Public Property Record_Units() As Boolean
        Get
            Return Cont_Units.Checked
        End Get

        Set(ByVal value As Boolean)
            Cont_Units.Checked = value
        End Set
    End Property

    Public Property Record_Terminator() As Record_Terminators
        Get
            ' The radio buttons are named after the enum values, so CR_LF.Checked gives CR_LF and
            ' anything else gives CR.
            Return If(CR_LF.Checked, Record_Terminators.CR_LF, Record_Terminators.CR)
        End Get
        Set(ByVal value As Record_Terminators)
            If value = Record_Terminators.CR_LF Then
                CR_LF.Checked = True
            Else
                CR.Checked = True
            End If
        End Set
    End Property

    Public Property Record_Separator() As Field_Separators
        Get
            ' Space_Separator decides the result, and any other state reads as CR.
            If Space_Separator.Checked Then
                Return Field_Separators.SPACE
            End If
            Return Field_Separators.CR
        End Get

        Set(ByVal value As Field_Separators)
            If value = Field_Separators.SPACE Then
                Space_Separator.Checked = True
            Else
                CR_Separator.Checked = True
            End If
        End Set

    End Property

    ''' <summary>
    ''' These small handlers only reveal Update_Button. Nothing in this class hides it again, so
    ''' after the first change it stays visible.
    ''' </summary>
    Private Sub Cont_Units_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Units.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Cont_Valley_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Valley.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Cont_Peak_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Peak.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Cont_Reading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Reading.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Cont_Status_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Status.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Space_Separator_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Space_Separator.CheckedChanged
        Update_Button.Visible = True
    End Sub

    ''' <summary>
    ''' CR_LF has no handler of its own. If the two buttons share a group, switching between them
    ''' unchecks or checks CR, and that runs this handler.
    ''' </summary>
    Private Sub CR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CR.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Peldenor_Cont_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Peldenor_Cont_Mode.CheckedChanged
        Update_Button.Visible = True
        ' These three boxes are enabled only when the Peldenor protocol and continuous mode are both
        ' selected. The same test is repeated in Peldenor_Protocol_CheckedChanged because a change to
        ' either button can flip the result.
        Cont_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked
        Field_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked
        Terminator_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked
    End Sub

    ''' <summary>
    ''' In the same way, a switch to ASCII reaches this handler through Modbus_RTU being unchecked.
    ''' </summary>
    Private Sub Modbus_RTU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modbus_RTU.CheckedChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Address_Select_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Address_Select.ValueChanged
        Update_Button.Visible = True
    End Sub


    ''' <summary>
    ''' This handler also runs when Modbus is chosen, because Peldenor_Protocol is unchecked at that
    ''' moment. That is why Modbus_Protocol needs no handler of its own.
    ''' </summary>
    Private Sub Peldenor_Protocol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Peldenor_Protocol.CheckedChanged
        Update_Button.Visible = True
        ' The two mode boxes are always enabled opposite to each other, so only the selected
        ' protocol's mode choice can be edited.
        Modbus_Mode_Box.Enabled = Not Peldenor_Protocol.Checked
        Peldenor_Mode_Box.Enabled = Peldenor_Protocol.Checked
        Cont_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked
        Terminator_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked
        Field_Box.Enabled = Peldenor_Cont_Mode.Checked And Peldenor_Protocol.Checked

    End Sub

    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        ' The control passes itself rather than a copy of the values, so Comms sees the current
        ' state of the controls when it is called.
        Comms.Update_Comm_Configuration(Me)
    End Sub

    Private Sub Cont_Rate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cont_Rate.ValueChanged
        Update_Button.Visible = True
    End Sub

    Private Sub Refresh_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        ' Reading the configuration back through the property setters fires the CheckedChanged and
        ' ValueChanged handlers above for every value that changes, which shows Update_Button and
        ' updates the enabled state of the boxes.
        Comms.Refresh_Comm_Configuration(Me)
    End Sub
End Class

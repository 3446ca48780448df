' Provides a control for choosing what drives one annunciator, with the source choices listed as
' name/value pairs in Mode_Select. Build_List fills the list with fixed entries plus one entry per
' output channel whose hardware type, read from the device, is a switching output. AddOutput turns
' each type code into a label. Annunciator_Mode maps a stored value to a list position through
' GetIndexByValue, so the list must be built before that property is set. The refresh and update
' buttons pass the annunciator number or this control to Annunciators, and any change of selection
' shows Update_Button.
Imports Peldenor.Sensor.Platinum

Public Class Annunciator
    Public Enum Annunciator_Modes
        ANNUN_ALARM_1 = 0
        ANNUN_ALARM_2 = 1
        ANNUN_OUTPUT_1 = 2
        ANNUN_OUTPUT_2 = 3
        ANNUN_OUTPUT_3 = 4
        ANNUN_OUTPUT_4 = 5
    End Enum

    ''' <summary>
    ''' Pairs a display name with a numeric code; the combo box shows the name through ToString,
    ''' while code reads Value.
    ''' </summary>
    Public Class SelectItem
        ' public accessor for Name
        Public Property Name() As String
            ' return the m_name variable contents when read
            Get
                Return Me.m_name


            End Get
            ' set the m_name variable when new value is assigned 
            Set(ByVal Value As String)
                Me.m_name = Value
            End Set
        End Property

        ' public accessor for Value
        Public Property Value() As Integer
            ' return the m_value variable contents when read
            Get
                Return Me.m_value
            End Get
            ' set the m_value variable when new value is assigned
            Set(ByVal Value As Integer)
                Me.m_value = Value
            End Set
        End Property

        ' Constructor
        Public Sub New(ByVal name As String, ByVal value As Integer)
            Me.Name = name
            Me.Value = value
        End Sub

        ' overload the ToString method
        Public Overrides Function ToString() As String
            ' return only the name member for display
            Return Me.Name
        End Function

        ' private member variables for name and value
        Private m_name As String
        Private m_value As Integer

    End Class

    Public Auto_Refresh_Enable As Boolean

    Private Current_Mode As Annunciator_Modes
    Private Current_Annunciator_Number As Integer


    Public Sub AddOutput(ByVal HW_Type As Integer, ByVal index As Int16)
        ' The channel number is the four bits above Output_Number_Shift, so it ranges from 0 to
        ' 15.
        Dim Out_Num As Integer = (HW_Type >> PlatinumSharedVariables.Output_Number_Shift) And (&HF)

        ' ANALOG_VDC and any type not matched here add no entry, which leaves a gap in the value
        ' sequence.
        Select Case HW_Type And PlatinumSharedVariables.Output_Type_Mask
            Case Output_Type.ANALOG_VDC
            Case Output_Type.OUTPUT_SPST_SSR
                Mode_Select.Items.Add(New SelectItem("SSR " & Out_Num, index))
            Case Output_Type.OUTPUT_SPST_RELAY
                Mode_Select.Items.Add(New SelectItem("SPST Relay" & Out_Num, index))
            Case Output_Type.OUTPUT_SPDT_RELAY
                Mode_Select.Items.Add(New SelectItem("SPDT Relay " & Out_Num, index))
            Case Output_Type.DC_PULSE_PROP_CYCLE
                Mode_Select.Items.Add(New SelectItem("DCPulse " & Out_Num, index))
            Case Output_Type.DC_PULSE_PROP_CYCLE_ISO
                Mode_Select.Items.Add(New SelectItem("Isol DCPulse " & Out_Num, index))

        End Select


    End Sub

    Public Sub Build_List()
        Mode_Select.Items.Clear()
        Mode_Select.Items.Add(New SelectItem("disabled", 0))
        Mode_Select.Items.Add(New SelectItem("Alarm 1", 1))
        Mode_Select.Items.Add(New SelectItem("Alarm 2", 2))
        Dim Out_Num As Short
        Dim Output_HW_Type As Short

        ' Channels 0 to 5 read their type from register 1024 plus 32 per channel, so channel 5
        ' reads 1184. Their entries get values 3 to 8, which come before the fixed values 9 to 14.
        For Out_Num = 0 To 5
            Output_HW_Type = Peldenor.App.Common.DeviceProxy.ControllerInstance.ReadIntValue(1024 + (Out_Num * 32), 0)

            AddOutput(Output_HW_Type, 3 + Out_Num)
        Next Out_Num

        Mode_Select.Items.Add(New SelectItem("RE.ON", 9))
        Mode_Select.Items.Add(New SelectItem("SE.ON", 10))
        Mode_Select.Items.Add(New SelectItem("Ramping", 11))
        Mode_Select.Items.Add(New SelectItem("Soaking", 12))
        Mode_Select.Items.Add(New SelectItem("Sensor Error", 13))
        Mode_Select.Items.Add(New SelectItem("Output Error", 14))


    End Sub

    Public Function GetIndexByValue(ByVal value As Integer) As Integer
        Dim itemIndex As Integer = 0
        Dim listItem As Object
        ' Searches the list by Value in order and returns Items.Count when nothing matches, which
        ' the caller treats as not found.
        For Each listItem In Mode_Select.Items
            If CType(listItem, SelectItem).Value = value Then
                Return itemIndex
            End If
            itemIndex = itemIndex + 1
        Next
        Return itemIndex
    End Function

    Property Annunciator_Mode() As Annunciator_Modes
        Get
            Return Current_Mode
        End Get
        Set(ByVal value As Annunciator_Modes)
            ' Before Build_List has run there is nothing to select, so the set is ignored and
            ' Current_Mode keeps its old value.
            If Mode_Select.Items.Count = 0 Then Exit Property

            Dim selindx As Integer = GetIndexByValue(value)
            ' A value missing from the list, such as 4 when channel 1 is analog, falls back to
            ' index 0 ("disabled" after Build_List). Current_Mode still records the requested
            ' value.
            If selindx >= Mode_Select.Items.Count Then
                MsgBox("Selected option doesn't match available options, please update option")
                selindx = 0
            End If
            ' Changing SelectedIndex raises SelectedIndexChanged, which shows Update_Button.
            Mode_Select.SelectedIndex = selindx
            Current_Mode = value
        End Set
    End Property

    Property Annunciator_Number() As Integer
        Get
            Return Current_Annunciator_Number
        End Get
        Set(ByVal value As Integer)
            Current_Annunciator_Number = value
            ' The number is stored zero-based and shown one-based, so 0 displays as
            ' "Annunciator.1".
            Annunciator_Info.Text = "Annunciator." & (value + 1)
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' event handlers to read/write configuration settings
    Private Sub Refresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_Button.Click
        Annunciators.Refresh_Annunciator_Configuration(CShort(Annunciator_Number))

    End Sub

    Private Sub Update_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Button.Click
        Annunciators.Update_Annunciator_Configuration(Me)

    End Sub

    Private Sub Mode_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mode_Select.SelectedIndexChanged
        Update_Button.Visible = True
    End Sub
End Class

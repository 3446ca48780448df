' Reads an Intel HEX firmware image chosen by the user and, depending on the button pressed,
' parses and shows it, writes its data records into a module's bootstrap loader over I2C, or reads
' them back. Setting ModuleAddress selects the target, copies it into Output_Address and at once
' calls EnableProgram, which switches the module into bootstrap mode. The Load, Verify and Program
' buttons all go through Read_File_Data, which parses each line, checks its checksum and hands
' type 0 records to WriteRecord or VerifyRecord. A nonzero result from WriteRecord stops the file
' loop. Program_Mode records that the Enable button was used, so Exit knows to send RESET_CMD
' before hiding the form.
Imports System.IO
Imports Peldenor.Sensor
Imports Peldenor.Sensor.SmartSensor


Public Class HexFile_Loader
#Region "Fields"

    ''' <summary>
    ''' Bits of the bootstrap CONTROL register: the low five are commands written by this form and
    ''' the upper three are fault flags read back. ANY_FAULT is their union (&amp;H20 Or &amp;H40 Or
    ''' &amp;H80 = &amp;HE0), so WriteRecord can test for any fault at once.
    ''' </summary>
    Enum BootStrap_Control
        WRITE_CMD = 1 << 0
        ERASE_CMD = 1 << 1
        READ_CMD = 1 << 2
        CHKSUM_CMD = 1 << 3
        RESET_CMD = 1 << 4
        INDEX_FAULT = 1 << 5
        COMMAND_FAULT = 1 << 6
        ADDRESS_FAULT = 1 << 7
        ANY_FAULT = &HE0
    End Enum

    ''' <summary>
    ''' Register indexes passed to the I2C calls; the bytes of a record go to consecutive registers,
    ''' so byte n sits at DATA + n.
    ''' </summary>
    Enum BootStrap_Registers
        CONTROL = 0
        LENGTH = 1
        ADDRESS = 2
        DATA = 4
    End Enum

    ''' <summary>
    ''' Written into the module's mode register by EnableProgram: register 10 on the I2C path and
    ''' register 38 on the smart sensor.
    ''' </summary>
    Public BOOTSTRAP_MODE As UInteger = &H8000UI

    ''' <summary>
    ''' Selects what Read_File_Data does with each parsed record; LOAD_MODE only parses, checks and
    ''' displays.
    ''' </summary>
    Enum File_Modes
        LOAD_MODE
        VERIFY_MODE
        PROGRAM_MODE
    End Enum

    Enum EnumUpdateModule As Integer
        SMART_OUTPUT = 1
        ISOLATED_OUTPUT = 2
        SMART_SENSOR = 3
    End Enum

    Private _UpdateModule
    Property UpdateModule() As Object
        Get
            Return _UpdateModule
        End Get
        Set(ByVal value As Object)
            _UpdateModule = value
        End Set
    End Property


    Private _moduleAddress As Enum_SmartModule_Address
    Public Property ModuleAddress() As Enum_SmartModule_Address
        Get
            Return _moduleAddress
        End Get
        Set(ByVal value As Enum_SmartModule_Address)
            _moduleAddress = value

            ' Only the title and label change here; an address outside these three cases leaves
            ' both as they were.
            Select Case _moduleAddress
                Case Enum_SmartModule_Address.ISOLATED_OUTPUT
                    Me.lbModule.Text = "Isolated Ouput"
                    Me.Text = "Update Isolated Output Firmware"
                Case Enum_SmartModule_Address.SMART_OUTPUT
                    Me.lbModule.Text = "Smart Ouput"
                    Me.Text = "Update Smart Output Firmware"
                Case Enum_SmartModule_Address.SMART_SENSOR
                    Me.lbModule.Text = "Smart Sensor"
                    Me.Text = "Update Smart Sensor Firmware"
            End Select


            ' Output_Address must be updated before EnableProgram runs, since that method and
            ' every I2C call in this form address the module through it. Assigning this property
            ' therefore talks to the device immediately.
            Output_Address = _moduleAddress

            Me.EnableProgram()
        End Set
    End Property

    Private _Channel As Int32 = 0
    ''' <summary>
    ''' I2C channel passed with every output transfer; the SmartSensorInstance calls in
    ''' EnableProgram do not take it.
    ''' </summary>
    Public Property Channel() As Int32
        Get
            Return _Channel
        End Get
        Set(ByVal value As Int32)
            _Channel = value
        End Set
    End Property

    Public DeviceID As String = String.Empty
    Public Firmware As String = String.Empty

    ''' <summary>
    ''' Integer copy of the target used in all I2C calls; it stays on the isolated output until
    ''' ModuleAddress is assigned.
    ''' </summary>
    Private Output_Address As Integer = Peldenor.Sensor.SmartSensor.Enum_SmartModule_Address.ISOLATED_OUTPUT
    ''' <summary>
    ''' True once the Enable button has been used, so Exit sends RESET_CMD before hiding the form.
    ''' </summary>
    Private Program_Mode As Boolean = False

    Public DefaultExt As String = "hex"
#End Region

#Region "Methods"
    Private Sub Load_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Load_Button.Click

        'Read Data From HEX File
        Read_File_Data(File_Modes.LOAD_MODE)

    End Sub
    Private Sub Verify_Image_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles Verify_Button.Click

        'Verify Image
        Read_File_Data(File_Modes.VERIFY_MODE)

    End Sub
    Private Sub Program_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles Program_Button.Click

        'Program_Image
        Read_File_Data(File_Modes.PROGRAM_MODE)

    End Sub

    ''' <summary>
    ''' Parses the file line by line as Intel HEX records (:LLAAAATT, data, CC). Each field is read
    ''' as two or four hex digits by prefixing "&amp;h" and converting, so a non-hex digit or a
    ''' short line throws and lands in the Catch, which shows the file name and the line. A missing
    ''' colon or a bad checksum stops with a message. Only in program and verify modes do records
    ''' reach the device.
    ''' </summary>
    Public Sub Read_File_Data(ByVal Mode As File_Modes)

        Dim sr As StreamReader
        Dim Filename As String = ""
        Dim File_ln As String = ""
        Dim Field As String
        Dim Char_Position As Integer
        Dim Check_Sum As Integer
        Dim Data_Index As Integer
        Dim Load_Address As Integer
        Dim Record_Type As Integer
        Dim Data_Size As Integer
        ' VB bounds give 65 bytes (indexes 0 to 64); a record with more data bytes throws inside
        ' the data loop and is reported by the Catch.
        Dim DataArr(64) As Byte

        LoadImage_Display.Clear()

        Using fileDialog As New OpenFileDialog()

            'Get HEX Filename
            fileDialog.FileName = Filename
            fileDialog.DefaultExt = ".hex"
            fileDialog.Filter = "hex files (*." & DefaultExt & ")|*.hex|All files (*.*)|*.*"
            fileDialog.RestoreDirectory = True

            ' Cancelling the dialog returns before any device access.
            If fileDialog.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            Filename = fileDialog.FileName

            ' Starting from the Null reader lets the Catch tell whether the file was really opened
            ' before closing it.
            sr = StreamReader.Null
            Try
                'Open HEX file for reading
                sr = My.Computer.FileSystem.OpenTextFileReader(Filename)

                'Read Each line until the end of the file
                While (1)

                    ' The checksum is built by subtracting every byte, so for a valid record its
                    ' low byte equals the record's final byte.
                    Check_Sum = 0

                    File_ln = sr.ReadLine()

                    If Display_Image_Enable.Checked = True Then
                        LoadImage_Display.Text += File_ln + vbCrLf
                    End If


                    'Exit the loop once all the data has been read.
                    If File_ln Is Nothing Then
                        Exit While
                    End If

                    'Make sure the file print lines are not empty
                    If File_ln = "" Then
                        Continue While
                    End If

                    If (File_ln.StartsWith(":") = False) Then

                        MsgBox("Invalid file format: " & File_ln)
                        sr.Close()
                        Exit Sub

                    End If


                    ' Index 0 holds the colon, so the byte count begins at 1; each later field
                    ' advances Char_Position past the previous one.
                    Char_Position = 1
                    Field = "&h" + File_ln.Substring(Char_Position, 2)
                    Record_Size_Display.Text = Field
                    Data_Size = CInt(Field)
                    Check_Sum -= Data_Size

                    Char_Position += 2
                    Field = "&h" + File_ln.Substring(Char_Position, 4)
                    Load_Address_Display.Text = Field
                    Load_Address = CInt(Field)
                    ' The 16-bit address counts as two bytes, high then low; &H0030 subtracts 0
                    ' and then 48.
                    Check_Sum -= ((Load_Address >> 8) And &HFF)
                    Check_Sum -= (Load_Address And &HFF)

                    Char_Position += 4
                    Field = "&h" + File_ln.Substring(Char_Position, 2)
                    Record_Type_Display.Text = Field
                    Record_Type = CInt(Field)
                    Check_Sum -= Record_Type

                    'Read data into buffer
                    Data_Index = 0
                    ' Data_Index ends equal to Data_Size and is passed on as the record length.
                    While (Data_Index < Data_Size)
                        Char_Position += 2
                        Field = "&h" + File_ln.Substring(Char_Position, 2)
                        DataArr(Data_Index) = CByte(Field)
                        Check_Sum -= DataArr(Data_Index)
                        Data_Index += 1
                    End While

                    'Parse Checksum
                    Char_Position += 2
                    Field = "&h" + File_ln.Substring(Char_Position, 2)

                    ' Example: ":0300300002337A1E" gives -(3+0+48+0+2+51+122) = -226, and -226 And
                    ' &HFF = 30 = &H1E, matching the last field.
                    If CDbl(Field) <> (Check_Sum And &HFF) Then
                        MsgBox("Invalid Checksum")
                        sr.Close()
                        Exit Sub
                    End If

                    'Select Mode and Call Appropriate Function
                    Select Case Mode
                        ' Type 0 is data; other types, such as the end-of-file record, are parsed
                        ' and checksummed but never sent.
                        Case File_Modes.PROGRAM_MODE
                            'Ignore All Record Types except for Type 0
                            If Record_Type = 0 Then
                                ' A nonzero result means the module reported a fault; the loop
                                ' ends and no later lines are written.
                                If (Me.WriteRecord(Load_Address, Data_Index, DataArr) <> 0) Then
                                    Exit While
                                End If
                            End If
                            Exit Select

                        Case File_Modes.VERIFY_MODE
                            'Ignore All Record Types except for Type 0
                            If Record_Type = 0 Then
                                If (Me.VerifyRecord(Load_Address, Data_Index, DataArr) <> 0) Then
                                    Exit While
                                End If
                            End If
                            Exit Select

                        Case File_Modes.LOAD_MODE
                    End Select

                    ' Repaints on each record so the field displays and the image text update
                    ' during a long transfer.
                    Refresh()

                End While
                sr.Close()
            Catch ex As Exception
                MsgBox("File Read access denied <" + Filename + ">" + vbCrLf + ex.ToString + vbCrLf + "[" + File_ln + "]")
                If sr IsNot StreamReader.Null Then
                    sr.Close()
                End If
                Exit Sub
            End Try
        End Using

        sr.Close()

    End Sub

    ''' <summary>
    ''' Loads the same address and length as WriteRecord but issues READ_CMD, then reads each byte
    ''' back from DATA + Index into Buffer_Data. It returns 0, so a verify pass in Read_File_Data
    ''' runs to the end of the file.
    ''' </summary>
    Private Function VerifyRecord(ByVal LoadAddress As UInteger, ByVal RecordSize As UInteger, ByRef RecordData() As Byte) As Integer

        Dim Buffer_Data As UShort
        Dim Status As UInteger = Nothing

        ' Load_Address comes from four hex digits, so it already fits 16 bits; modules other than
        ' the smart sensor also get it through UInt16BytesSwap before it is written.
        Dim addr As UInt16 = ConvertUtil.UInt32ToUInt16(LoadAddress)

        ' Status starts as Nothing, which is 0 for UInteger, so this clears CONTROL before the new
        ' parameters are loaded.
        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Status, 0)

        If Me.ModuleAddress <> Enum_SmartModule_Address.SMART_SENSOR Then
            addr = ConvertUtil.UInt16BytesSwap(addr)
        End If

        LoadAddress = addr

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.ADDRESS, 2, LoadAddress, 0)

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.LENGTH, 0, RecordSize, 0)

        Status = BootStrap_Control.READ_CMD

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Status, 0)

        For Index As UInteger = 0 To RecordSize - 1
            DeviceProxy.I2CInstance.Read(Channel, Output_Address, BootStrap_Registers.DATA + Index, 0, Buffer_Data, 0)
            If Buffer_Data <> RecordData(Index) Then
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Order matters: CONTROL is cleared, the address and every data byte are loaded, the length is
    ''' set, and only then is WRITE_CMD issued, so the module acts on a complete record. CONTROL is
    ''' read straight back, and any of the three fault bits makes the method return -1, which stops
    ''' Read_File_Data.
    ''' </summary>
    Private Function WriteRecord(ByVal LoadAddress As UInteger, ByVal RecordSize As UInteger, ByRef RecordData() As Byte) As Integer

        Dim Status As UInteger = Nothing
        Dim Data_Double As UInteger

        Dim addr As UInt16 = ConvertUtil.UInt32ToUInt16(LoadAddress)

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Status, 0)

        If Me.ModuleAddress <> Enum_SmartModule_Address.SMART_SENSOR Then
            addr = ConvertUtil.UInt16BytesSwap(addr)
        End If

        LoadAddress = addr

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.ADDRESS, 2, LoadAddress, 0)

        ' One register write per byte: a 16-byte record costs 16 writes here plus five accesses
        ' for control, address and length.
        For Index As UInteger = 0 To RecordSize - 1
            Data_Double = RecordData(Index)
            DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.DATA + Index, 0, Data_Double, 0)
        Next

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.LENGTH, 0, RecordSize, 0)

        Data_Double = BootStrap_Control.WRITE_CMD

        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Data_Double, 0)
        DeviceProxy.I2CInstance.Read(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Status, 0)

        ' A readback of &H84 has ADDRESS_FAULT set; &H84 And &HE0 = &H80 is nonzero, so the record
        ' counts as failed.
        If Status And BootStrap_Control.ANY_FAULT Then
            MsgBox("Progamming Error: " & CStr(Status), MsgBoxStyle.OkCancel)
            Return -1
        End If

        Return 0

    End Function

    Private Sub Clear_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Button.Click

        LoadImage_Display.Clear()

    End Sub
    ''' <summary>
    ''' Program_Mode is set only here and not by the ModuleAddress setter, so Exit sends a reset
    ''' only after this button has been used.
    ''' </summary>
    Private Sub Program_Enable_Button_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Program_Enable_Button.Click

        Me.EnableProgram()

        Program_Mode = True
        Program_Reset_Button.Enabled = True
        Program_Enable_Button.Enabled = False

    End Sub

    ''' <summary>
    ''' Switches the target into bootstrap mode: if the value read from register 0 with width 4 is
    ''' nonzero, its bitwise complement is written back, then BOOTSTRAP_MODE goes to the mode
    ''' register and CONTROL is cleared. Outputs use I2CInstance with Channel and Output_Address;
    ''' the smart sensor uses SmartSensorInstance, which takes neither.
    ''' </summary>
    Private Sub EnableProgram()
        Dim Status As UInteger

        If Me.Output_Address <> Peldenor.Sensor.SmartSensor.Enum_SmartModule_Address.SMART_SENSOR Then

            DeviceProxy.I2CInstance.Read(Channel, Output_Address, 0, 4, Status, 0)
            ' A nonzero UInteger converts to True; &HFF, for example, is written back as
            ' &HFFFFFF00.
            If Status Then
                Status = Not Status
                DeviceProxy.I2CInstance.Write(Channel, Output_Address, 0, 4, Status, 0)
            End If

            DeviceProxy.I2CInstance.Write(Channel, Output_Address, 10, 2, BOOTSTRAP_MODE, 0)
            Status = 0
            DeviceProxy.I2CInstance.Write(Channel, Output_Address, 0, 0, Status, 0)
        Else

            DeviceProxy.SmartSensorInstance.Read(0, 4, Status, 0)
            If Status Then
                Status = Not Status
                DeviceProxy.SmartSensorInstance.Write(0, 4, Status, 0)
            End If

            DeviceProxy.SmartSensorInstance.Write(38, 2, BOOTSTRAP_MODE, 0)
            Status = 0
            ' CONTROL is cleared through the generic Device.Write; the Status reset just above is
            ' not what gets written.
            CType(DeviceProxy.SmartSensorInstance, Device).Write(Of BootStrap_Registers, I2C_Datatypes)(BootStrap_Registers.CONTROL, 0, 0)

        End If

        Me.Program_Button.Enabled = True
        Me.Program_Enable_Button.Enabled = False

    End Sub

    ''' <summary>
    ''' Sends RESET_CMD on the I2C path for every module type and restores the buttons; only modules
    ''' other than the smart sensor also get 1 written to controller value 576.
    ''' </summary>
    Private Sub Program_Reset_Button_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Program_Reset_Button.Click

        Dim Data As UInteger = BootStrap_Control.RESET_CMD
        DeviceProxy.I2CInstance.Write(Channel, Output_Address, BootStrap_Registers.CONTROL, 0, Data, 0)

        Program_Mode = False
        Program_Reset_Button.Enabled = False

        Program_Button.Enabled = False
        Program_Enable_Button.Enabled = True


        If Me.ModuleAddress <> Enum_SmartModule_Address.SMART_SENSOR Then
            DeviceProxy.ControllerInstance.WriteIntValue(576, 1)
        End If
    End Sub

    Private Sub Exit_Button_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Exit_Button.Click

        ' Same reset and button changes as Program_Reset_Button_Click, without the controller
        ' write.
        If Program_Mode = True Then
            Dim Data As UInteger = BootStrap_Control.RESET_CMD
            DeviceProxy.I2CInstance.Write(Channel, Me.Output_Address, BootStrap_Registers.CONTROL, 0, Data, 0)
            Program_Mode = False
            Program_Reset_Button.Enabled = False
            Program_Enable_Button.Enabled = True
        End If
        ' The form has no control box, so Exit is the only way out. It hides the form and does not
        ' close it, so fields and the device state carried in Program_Mode survive reuse. The
        ' DialogResult ends ShowDialog, which under Mono a hidden form alone does not.
        Me.DialogResult = DialogResult.Cancel
        Me.Visible = False

    End Sub

    ''' <summary>
    ''' Reads the device ID and firmware for display; Program stays disabled until Enable is
    ''' clicked, even if the ModuleAddress setter had already enabled it.
    ''' </summary>
    Private Sub HexFile_Loader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GetDeviceIDAndFirmwareVersion()

        Me.Program_Button.Enabled = False

        Me.Program_Enable_Button.Enabled = True
    End Sub

    ''' <summary>
    ''' Both strings come from the I2C path, and for the smart sensor they are reversed with
    ''' StringReverse before display. A missing I2CInstance or a failed read only shows the message
    ''' and leaves both labels as they were.
    ''' </summary>
    Private Sub GetDeviceIDAndFirmwareVersion()
        Dim moduleDeviceID As String
        Dim firmwareVer As String

        Try

            If DeviceProxy.I2CInstance Is Nothing Then Throw New Exception("This feature is not supported.")

            moduleDeviceID = DeviceProxy.I2CInstance.GetDeviceID(Channel, CType(Output_Address, Enum_SmartModule_Address))
            firmwareVer = DeviceProxy.I2CInstance.GetVersion(Channel, CType(Output_Address, Enum_SmartModule_Address))

            If ModuleAddress = Enum_SmartModule_Address.SMART_SENSOR Then
                moduleDeviceID = ConvertUtil.StringReverse(moduleDeviceID)
                firmwareVer = ConvertUtil.StringReverse(firmwareVer)
            End If

            Me.lbDeviceID.Text = moduleDeviceID
            Me.lbFirmware.Text = firmwareVer

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

End Class

' Moves controller settings between a connected device and tab-separated text files.
' Read_Database_File must run first: it parses Database.txt into five name-keyed dictionaries that
' map each setting name to a register index and a data type. Write_File_Data walks those
' dictionaries, reads each register through DeviceProxy.ControllerInstance and writes name/value
' lines after a %Platinum header, selecting each profile and segment through registers 610 and 611
' before their blocks. Read_File_Data replays such a file, looking each name up in the same
' dictionaries and writing the value back to its register. The Load_* and Save_* flags choose
' which categories take part, and both transfer routines switch the controller to Disable and then
' mode 0 before the transfer, returning it to Disable on every exit after that.
Imports System.IO
Imports Peldenor.App.Common
Imports Peldenor.Sensor

Module FileIO
    ''' <summary>
    ''' Only the start of the first tab-separated field is tested against these symbols.
    ''' Read_Database_File checks a literal "%" rather than Keyword_Sym, and Write_File_Data writes
    ''' vbTab directly rather than Delimiter, so changing these values alters reading but not the
    ''' written format.
    ''' </summary>
    Public Keyword_Sym As String = "%" 'Symbol to desginate Key Word
    Public Comment_Sym As String = "//" 'Symbol to designate Comment (remainder of line ignored)
    Public Delimiter As String = vbTab 'Separatates Data in File

    'Holds Database Records Loadead from Database file
    Public Configuration_Database As New Dictionary(Of String, Database_Entry)
    ''' <summary>
    ''' Like Configuration_Database, each dictionary maps a setting name to its register index and
    ''' type. Read_File_Data checks them in the order Configuration, Tuning, Simulator, Profile,
    ''' Segment, so a name present in more than one dictionary is handled by the first.
    ''' </summary>
    Public Tuning_Database As New Dictionary(Of String, Database_Entry)
    Public Simulator_Database As New Dictionary(Of String, Database_Entry)
    Public Profile_Database As New Dictionary(Of String, Database_Entry)
    ''' <summary>
    ''' Both transfer routines select a profile through register 610, and a segment through 611,
    ''' before touching Profile_Database and Segment_Database entries.
    ''' </summary>
    Public Segment_Database As New Dictionary(Of String, Database_Entry)

    ''' <summary>
    ''' Read_File_Data declares a local ThisEntry that hides this field within that method.
    ''' </summary>
    Public ThisEntry As New Database_Entry
    ''' <summary>
    ''' Read_Database_File skips any line whose first field is a key here, so names listed in this
    ''' dictionary are never loaded as database entries.
    ''' </summary>
    Public MyDataInfo As New Dictionary(Of String, String) 'Holds Keyword and information about each Data Field
    Public MyKeywordInfo As New Dictionary(Of String, String) 'Holds Keyword and information about each File Keyword

    ''' <summary>
    ''' Upper bounds are inclusive in VB, so the first dimension runs from 0 to PROFILE_MAX.
    ''' </summary>
    Public ProfileInfo(PROFILE_MAX, 4) As String
    Public SegmentData(PROFILE_MAX, PROFILE_SEGMENTS, 5) As String 'Holds profile segment data loaded from data file

    ''' <summary>
    ''' When a category's flag is False, Read_File_Data still recognises that category's names but
    ''' skips writing them. Segment entries follow Load_Profiles_Option.
    ''' </summary>
    Public Load_Configuration_Option As Boolean = True
    Public Load_Tuning_Option As Boolean = False
    Public Load_Simulator_Option As Boolean = False
    Public Load_Profiles_Option As Boolean = True
    Public Load_All_Segments_Option As Boolean = False
    Public Load_Start_Profile As Integer = 1
    Public Load_End_Profile As Integer = PROFILE_MAX - 1

    ''' <summary>
    ''' Save_Profiles_Option covers both the profile header records and every segment block.
    ''' </summary>
    Public Save_Configuration_Option As Boolean = True
    Public Save_Tuning_Option As Boolean = False
    Public Save_Simulator_Option As Boolean = False
    Public Save_Profiles_Option As Boolean = True
    Public Save_All_Segments_Option As Boolean = False
    ''' <summary>
    ''' These are inclusive bounds of the profile loop in Write_File_Data. With the defaults,
    ''' profiles 1 through PROFILE_MAX - 1 are written; a start greater than the end writes only the
    ''' RAMP_SOAK_PROFILES marker.
    ''' </summary>
    Public Save_Start_Profile As Integer = 1
    Public Save_End_Profile As Integer = PROFILE_MAX - 1

    ''' <summary>
    ''' Written as header keywords only when non-empty. Read_File_Data refills author, name and
    ''' revision from %Author, %Project and %Revision, but it does not read %Date back into
    ''' ProjectDate.
    ''' </summary>
    Public ProjectName As String = ""
    Public ProjectAuthor As String = ""
    Public ProjectRevision As String = ""
    Public ProjectDate As String = ""

    Private Configuration_Start As Integer
    Private Tuning_Start As Integer
    Private Simulator_Start As Integer
    Private Profile_Start As Integer

    Private WithEvents Profile_Timer As New Timer

    'Provides Keyword definitions used in Config, Tuning and Segment FIles
    Public Sub BuildKeywordInfo()
        ' Clearing first lets this run again without Dictionary.Add throwing on duplicate keys;
        ' Today is converted to a string for the Created and Updated values.
        MyKeywordInfo.Clear()
        MyKeywordInfo.Add("Author", My.Settings.Author)
        MyKeywordInfo.Add("Created", Today)
        MyKeywordInfo.Add("Updated", Today)
        MyKeywordInfo.Add("Version", "1.0")
        MyKeywordInfo.Add("Project", "MyProject")
        MyKeywordInfo.Add("Module", "MyModule")
        MyKeywordInfo.Add("Profile", "1")
    End Sub

    'Load Data Values from file
    Public Sub Read_File_Data(ByRef ThisFile As String)
        ' Declared outside the Try so the outer Catch can show the line being processed when the
        ' failure happened.
        Dim Str As String = ""
        ' StreamReader.Null marks "not opened", which the Catch tests so that Close is called only
        ' on a reader that was actually opened.
        Dim DataFile As StreamReader = StreamReader.Null
        Dim InputData() As String
        Dim fieldnum As Integer = 0
        Dim Field As String
        ' A data line before %Platinum aborts the load, but keyword lines before it are still
        ' acted on.
        Dim Platinum_Found As Boolean = False 'Looking for %Platinum
        ' Each TryGetValue below replaces this with the entry stored for the field name.
        Dim ThisEntry As New Database_Entry
        Dim ProfileNum, SegmentNum As UInteger
        Dim ShowProgress As New FileProgress

        'Keep track of progress
        ShowProgress.Show()
        ShowProgress.TopMost = True
        ShowProgress.SetRecordCount(False)

        Try
            ' The file is opened before ProjectPath is saved, so a file that cannot be opened
            ' leaves the remembered folder unchanged and goes straight to the Catch.
            DataFile = My.Computer.FileSystem.OpenTextFileReader(ThisFile)

            'Save so later file dialogs start from here
            My.Settings.ProjectPath = Path.GetDirectoryName(ThisFile)
            ' Every exit path below calls Set_Run_Mode(RunMode.Disable) again, so the controller is not
            ' left in the mode set by Set_Run_Mode(0).
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            Form1.Set_Run_Mode(0)

            'Read and parse each line of the file
            'Look for category and field keywords and assign data values
            Do
                ' At end of file ReadLine returns Nothing, and Exit Try jumps past End Try to the
                ' normal cleanup that disables the controller and closes the file and the progress
                ' window.
                Str = DataFile.ReadLine
                If Str Is Nothing Then Exit Try
                ' A blank line splits into a single empty string, so the next test skips it; this
                ' absorbs the blank lines Write_File_Data emits around profile headers.
                InputData = Str.Split(Delimiter) 'One bit of data per field
                If InputData.Length > 0 And InputData(0) <> "" Then 'Check for missing data
                    Field = InputData(0).Trim 'Make sure no leading or trailing blanks

                    'Ignore comments
                    If Field.StartsWith(Comment_Sym) Then Continue Do

                    'Are we looking at a data field or a keyword
                    If Field.StartsWith(Keyword_Sym) Then
                        'The Keyword %Platinum identifies the file type - its the first line in the file
                        If (Field = "%Platinum") And (fieldnum = 0) Then
                            ' fieldnum only ever moves from 0 to 1, so a second %Platinum line
                            ' falls into the Select below, matches no case and is ignored.
                            Platinum_Found = True 'We know we've found the header
                            fieldnum += 1 'Bump the field number so we dont see it again
                        Else
                            ' Unlisted keywords, such as %File, %Date, %Device_ID and %Version
                            ' written by Write_File_Data, are ignored. A listed keyword with no
                            ' tab-separated value raises IndexOutOfRangeException, which ends the
                            ' load through the outer Catch.
                            Select Case Field
                                Case "%Profile"
                                    ' Writing the profile number to register 610 here repeats the
                                    ' selection Write_File_Data made before reading that profile,
                                    ' so the profile and segment values that follow go back to the
                                    ' same profile. CType throws on text that is negative or not
                                    ' numeric.
                                    ProfileNum = CType(InputData(1), UInt32)
                                    DeviceProxy.ControllerInstance.WriteIntValue(610, ProfileNum)
                                    ' The pause blocks the calling thread for 50 ms per %Profile
                                    ' line, so a file with 20 profiles spends at least one second
                                    ' here.
                                    System.Threading.Thread.Sleep(50)

                                Case "%Segment"
                                    SegmentNum = CType(InputData(1), UInt32)
                                    ' Write_File_Data sets register 611 before each segment block,
                                    ' so this puts the following segment values back into the same
                                    ' segment.
                                    DeviceProxy.ControllerInstance.WriteIntValue(611, SegmentNum)

                                Case "%Author"
                                    ProjectAuthor = InputData(1)

                                Case "%Project"
                                    ProjectName = InputData(1)

                                Case "%Revision"
                                    ProjectRevision = InputData(1)
                            End Select
                        End If
                    Else 'A Data Field

                        'Once we know its there start looking 
                        '2nd Entry - Process data values based on field
                        If Not Platinum_Found Then
                            ' The load stops before any data line is applied, though keyword lines
                            ' already read may have written registers 610 and 611.
                            MsgBox("Invalid File Format, missing %Platinum")
                            DataFile.Close()
                            Form1.Set_Run_Mode(Form1.RunMode.Disable)
                            ShowProgress.Close()
                            Exit Sub
                        End If

                        'Data value 
                        If Field <> "RAMP_SOAK_PROFILES" Then 'This is a single line which preceeds profile info

                            ' The value is the second field. A name with no value stops the whole
                            ' load and leaves values already written to the device in place.
                            If InputData.Length < 2 Then
                                MsgBox("Invalid file record: " & Str)
                                DataFile.Close()
                                Form1.Set_Run_Mode(Form1.RunMode.Disable)
                                ShowProgress.Close()
                                Exit Sub
                            End If

                            If Configuration_Database.ContainsKey(Field) Then
                                If Load_Configuration_Option Then
                                    If Configuration_Database.TryGetValue(Field, ThisEntry) Then
                                        ' Only the configuration branch catches conversion or
                                        ' write errors per record and continues. In the other
                                        ' categories such an exception ends the load through the
                                        ' outer Catch.
                                        Try
                                            Set_Database_Entry(ThisEntry, InputData(1))
                                        Catch ex As Exception
                                            MsgBox(ex.Message)
                                        End Try
                                        ShowProgress.UpdateRecordCount()
                                    End If
                                End If
                            ElseIf Tuning_Database.ContainsKey(Field) Then
                                If Load_Tuning_Option Then
                                    If Tuning_Database.TryGetValue(Field, ThisEntry) Then
                                        Set_Database_Entry(ThisEntry, InputData(1))
                                        ShowProgress.UpdateRecordCount()
                                    End If
                                End If

                            ElseIf Simulator_Database.ContainsKey(Field) Then
                                If Load_Simulator_Option Then
                                    If Simulator_Database.TryGetValue(Field, ThisEntry) Then
                                        Set_Database_Entry(ThisEntry, InputData(1))
                                        ShowProgress.UpdateRecordCount()
                                    End If
                                End If

                            ElseIf Profile_Database.ContainsKey(Field) Then
                                If Load_Profiles_Option Then
                                    If Profile_Database.TryGetValue(Field, ThisEntry) Then
                                        Set_Database_Entry(ThisEntry, InputData(1))
                                        ShowProgress.UpdateRecordCount()
                                    End If
                                End If

                            ElseIf Segment_Database.ContainsKey(Field) Then
                                If Load_Profiles_Option Then
                                    If Segment_Database.TryGetValue(Field, ThisEntry) Then
                                        Set_Database_Entry(ThisEntry, InputData(1))
                                        ShowProgress.UpdateRecordCount()
                                    End If
                                End If

                            Else
                                ' A name found in no dictionary leaves the loop for the "Bad Data
                                ' entry" message below, which abandons the rest of the file;
                                ' values already applied stay on the device.
                                Exit Do
                            End If

                        End If
                    End If
                End If
            Loop
            MsgBox("Bad Data entry: " & Str)
            DataFile.Close()
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            ShowProgress.Close()
            Exit Sub
        Catch ex As Exception
            ' Every exception raised in the Try arrives here, not only access errors, for example
            ' a non-numeric value on a tuning line.
            MsgBox("File Read access denied <" & ThisFile & ">" & vbCrLf & ex.ToString & vbCrLf & "[" & Str & "]")
            If DataFile IsNot StreamReader.Null Then DataFile.Close()
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            ShowProgress.Close()
            Exit Sub
        End Try

        Form1.Set_Run_Mode(Form1.RunMode.Disable)
        DataFile.Close()
        ShowProgress.Close()
    End Sub

    ''' <summary>
    ''' Converts the text to the width given by DB_Type and writes it to register DB_Index,
    ''' returning the controller's write result, or False for an unlisted type. Types 0-3 and 7 go
    ''' through UInt32 and are then narrowed to UInt16, so "70000" passes the first conversion but
    ''' overflows on the second. Types 4 and 5 write all 32 bits, and type 6 parses a Single using
    ''' the current culture.
    ''' </summary>
    Private Function Set_Database_Entry(ByVal Entry As Database_Entry, ByRef Str As String) As Boolean
        Dim RetVal As Boolean = False

        'Load selected data entry
        Entry.DB_Value = Str 'Copy value into database entry for reference
        ' Read_Database_File creates only types 3, 4 and 6, from Reg, DReg and Float respectively.
        Select Case Entry.DB_Type
            Case 0, 1, 2, 3, 7
                Dim Temp As UInt32 = CType(Str, UInt32)
                RetVal = DeviceProxy.ControllerInstance.WriteIntValue(CType(Entry.DB_Index, Integer), CType(Temp, UInt16))

            Case 4, 5
                Dim Temp As UInt32 = CType(Str, UInt32)
                RetVal = DeviceProxy.ControllerInstance.WriteLongValue(CType(Entry.DB_Index, Integer), Temp)

            Case 6 '32 bit IEEE 754 float
                Dim Temp As Single = CType(Str, Single)
                RetVal = DeviceProxy.ControllerInstance.WriteFloatValue(CType(Entry.DB_Index, Integer), Temp)
        End Select
        Return RetVal
    End Function

    'Write Data values out to file
    Public Sub Write_File_Data(ByRef ThisFile As String)
        ' Holds the line being built so the Catch can show it.
        Dim Str As String = ""
        Dim DataFile As StreamWriter = StreamWriter.Null

        'Must have connected device
        If DeviceProxy.IsConnected = False Then
            MsgBox("Must connect to device")
            Exit Sub
        End If

        'Shut down profile and set run mode to programming
        Form1.Set_Run_Mode(Form1.RunMode.Disable)
        Form1.Set_Run_Mode(0)

        Dim Device_ID, Version As UInteger
        Dim ProfileIndex, SegmentIndex As Integer
        Dim ShowProgress As New FileProgress

        ShowProgress.Show()
        ShowProgress.SetRecordCount(True)

        Try
            ' Passing False for append truncates an existing file, so a failure after this point
            ' leaves a partly written file.
            DataFile = My.Computer.FileSystem.OpenTextFileWriter(ThisFile, False) 'Overwrite existing
            'Write the Header information about File semantics
            DataFile.WriteLine("%Platinum")
            ' Of these header keywords, Read_File_Data acts only on %Platinum, %Author, %Project
            ' and %Revision.
            DataFile.WriteLine("%File" & vbTab & ThisFile)
            If ProjectDate <> "" Then DataFile.WriteLine("%Date" & vbTab & ProjectDate)
            If ProjectAuthor <> "" Then DataFile.WriteLine("%Author" & vbTab & ProjectAuthor)
            If ProjectName <> "" Then DataFile.WriteLine("%Project" & vbTab & ProjectName)
            If ProjectRevision <> "" Then DataFile.WriteLine("%Revision" & vbTab & ProjectRevision)

            'Add header information about device 
            Device_ID = DeviceProxy.ControllerInstance.ReadLongValue(512, 0)
            DataFile.WriteLine("%Device_ID" & vbTab & Device_ID.ToString("X8"))
            Version = DeviceProxy.ControllerInstance.ReadLongValue(514, 0)
            DataFile.WriteLine("%Version" & vbTab & ConvertUtil.VersionToString(Version))

            '*************************************************************************************
            'Configuration Data
            If Save_Configuration_Option Then
                ' Each record is "name<TAB>value", with the value read live from the device. The
                ' reader looks each name up by key, so record order within these categories does
                ' not matter.
                For Each RecordEntry As KeyValuePair(Of String, Database_Entry) In Configuration_Database
                    ShowProgress.UpdateRecordCount()
                    Str = RecordEntry.Key & vbTab & Get_Database_Entry(RecordEntry.Value)
                    DataFile.WriteLine(Str)
                Next
            End If

            '*************************************************************************************
            'Tuning Data
            If Save_Tuning_Option Then
                For Each RecordEntry As KeyValuePair(Of String, Database_Entry) In Tuning_Database
                    ShowProgress.UpdateRecordCount()
                    Str = RecordEntry.Key & vbTab & Get_Database_Entry(RecordEntry.Value)
                    DataFile.WriteLine(Str)
                Next
            End If

            '*************************************************************************************
            'Simulator Data
            If Save_Simulator_Option Then
                For Each RecordEntry As KeyValuePair(Of String, Database_Entry) In Simulator_Database
                    ShowProgress.UpdateRecordCount()
                    Str = RecordEntry.Key & vbTab & Get_Database_Entry(RecordEntry.Value)
                    DataFile.WriteLine(Str)
                Next
            End If

            '*************************************************************************************
            'Profile information  loop through to write the block of Profile data for each profile
            If Save_Profiles_Option Then
                ' WriteLine adds its own line end, so the vbCrLf on both sides surrounds
                ' RAMP_SOAK_PROFILES with blank lines; the reader skips the blank lines and the
                ' marker.
                DataFile.WriteLine(vbCrLf & "RAMP_SOAK_PROFILES" & vbCrLf)
                ' Each profile gets one %Profile line and Profile_Database.Count records, then a
                ' %Segment line and Segment_Database.Count records for each segment. For example,
                ' 3 header fields, 8 segments and 4 segment fields give 3 + 8 × 4 = 35 records per
                ' profile.
                For ProfileIndex = Save_Start_Profile To Save_End_Profile 'Loop through writing out Profile data for each profle separated by header line

                    DataFile.WriteLine(vbCrLf & "%Profile" & vbTab & ProfileIndex)
                    ' Selecting the profile on the device before reading makes Get_Database_Entry
                    ' return that profile's values. The %Profile line just written makes the
                    ' reader select it again in the same order.
                    DeviceProxy.ControllerInstance.WriteIntValue(610, ProfileIndex)

                    'Profile Header
                    For Each RecordEntry As KeyValuePair(Of String, Database_Entry) In Profile_Database
                        ShowProgress.UpdateRecordCount()
                        Str = RecordEntry.Key & vbTab & Get_Database_Entry(RecordEntry.Value)
                        DataFile.WriteLine(Str)
                    Next

                    'Profile Segment Data
                    For SegmentIndex = 1 To PROFILE_SEGMENTS
                        DataFile.WriteLine("%Segment" & vbTab & SegmentIndex)
                        DeviceProxy.ControllerInstance.WriteIntValue(611, SegmentIndex)

                        For Each RecordEntry As KeyValuePair(Of String, Database_Entry) In Segment_Database
                            ShowProgress.UpdateRecordCount()
                            Str = RecordEntry.Key & vbTab & Get_Database_Entry(RecordEntry.Value)
                            DataFile.WriteLine(Str)
                        Next
                    Next
                Next
            End If

        Catch ex As Exception
            ' The file already contains everything written before the failure; closing it keeps
            ' that partial content on disk.
            MsgBox("File Write access denied <" & ThisFile & ">" & vbCrLf & ex.ToString & vbCrLf & "[" & Str & "]")
            If DataFile IsNot StreamWriter.Null Then DataFile.Close()
            Form1.Set_Run_Mode(Form1.RunMode.Disable)
            ShowProgress.Close()
            Exit Sub
        End Try

        ' After the mode change at the top, every exit path ends in Disable; the only path that
        ' skips it is the early return taken when no device is connected.
        Form1.Set_Run_Mode(Form1.RunMode.Disable)
        DataFile.Close()

        ShowProgress.Close()
    End Sub

    ''' <summary>
    ''' Reads register DB_Index at the width given by DB_Type and formats it for the file. Integers
    ''' are written in plain decimal and floats with six decimals, so 12.5 becomes "12.500000" with
    ''' the current culture's separator, which matches the parse in Set_Database_Entry on the same
    ''' machine. An unlisted type yields an empty string.
    ''' </summary>
    Private Function Get_Database_Entry(ByVal Entry As Database_Entry) As String
        Dim Str As String
        Dim Temp As UInt32
        Str = ""
        'Load selected data entry
        Select Case Entry.DB_Type
            Case 0, 1, 2, 3, 7
                ' The 16-bit read is widened into the UInt32 so that both integer cases share the
                ' "d" formatting.
                Temp = DeviceProxy.ControllerInstance.ReadIntValue(CType(Entry.DB_Index, Integer), 0)
                Str = Temp.ToString("d")

            Case 4, 5
                Temp = DeviceProxy.ControllerInstance.ReadLongValue(CType(Entry.DB_Index, Integer), 0)
                Str = Temp.ToString("d")

            Case 6 '32 bit IEEE 754 float
                Dim Temp2 As Single = DeviceProxy.ControllerInstance.ReadFloatValue(CType(Entry.DB_Index, Integer), 0)
                Str = Temp2.ToString("f6")
        End Select
        Return Str
    End Function

    Public Sub Read_Database_File()
        Dim Field As String
        Dim InputData() As String
        Dim Str As String = ""
        ' A relative name, resolved against the process's current working directory rather than
        ' ProjectPath.
        Dim DB_Filename As String = "Database.txt"
        Dim DataFile As StreamReader = StreamReader.Null
        Dim ThisMode As UInt16

        ' All five dictionaries are emptied first, so a failed parse leaves only the entries read
        ' before the error.
        Configuration_Database.Clear()
        Profile_Database.Clear()
        Segment_Database.Clear()
        Tuning_Database.Clear()
        Simulator_Database.Clear()

        Try
            DataFile = My.Computer.FileSystem.OpenTextFileReader(DB_Filename)

            Do
                Str = DataFile.ReadLine
                ' Leaving the loop here is the normal end and reaches the Close after End Try.
                If Str Is Nothing Then Exit Do
                InputData = Str.Split(Delimiter) 'One bit of data per field

                ' Split returns one empty field for a blank line, so the second test is the one
                ' that skips blank lines.
                If InputData.Length = 0 Then Continue Do
                If InputData(0) = "" Then Continue Do

                Field = InputData(0).Trim 'Make sure no leading or trailing blanks

                'Ignore comments
                If Field.StartsWith(Comment_Sym) Then Continue Do

                'Are we looking at a data field or a keyword
                If MyDataInfo.ContainsKey(Field) Then Continue Do

                ' A category line sets ThisMode for every data line after it. Data lines before
                ' any category line go to Configuration_Database, because ThisMode starts at 0 and
                ' Case Else also maps there, and an unknown category abandons the rest of the
                ' file.
                If Field.StartsWith("%") Then
                    'The Keyword identifies the data file type - its the first line in the file
                    Select Case Field
                        Case "%Configuration"
                            ThisMode = 0
                        Case "%Tuning"
                            ThisMode = 1
                        Case "%Simulator"
                            ThisMode = 2
                        Case "%Profile"
                            ThisMode = 3
                        Case "%Segment"
                            ThisMode = 4
                        Case Else
                            MsgBox("Invalid Database category: " & Str)
                            DataFile.Close()
                            Exit Sub
                    End Select
                Else 'A Data Field, parse it
                    'Once we know its there start looking to see what format the data is in
                    'Data Line format:  keyword  dtype (Float, Reg Int) : reg:  [~]regindex: [regvalue]
                    Dim DB_Entry As New Database_Entry

                    ' A data line needs a name, a type and a hex register index; any further
                    ' fields are ignored.
                    If InputData.Length < 3 Then
                        MsgBox("Invalid Database File Format: " & Field & " missing values")
                        DataFile.Close()
                        Exit Sub
                    End If

                    ' Reg selects the 16-bit path (3), DReg the 32-bit path (4) and Float the
                    ' Single path (6) in Set_Database_Entry and Get_Database_Entry.
                    Select Case InputData(1)
                        Case "Float"
                            DB_Entry.DB_Type = 6
                        Case "Reg"
                            DB_Entry.DB_Type = 3
                        Case "DReg"
                            DB_Entry.DB_Type = 4
                        Case Else
                            MsgBox("Invalid Database File Data type: " & Str)
                            DataFile.Close()
                            Exit Sub
                    End Select

                    'Index into database - register offset
                    DB_Entry.DB_Index = CType(FromHex(InputData(2)), UShort)
                    DB_Entry.DB_Value = ""

                    ' Dictionary.Add throws on a name already in the same category. The inner
                    ' Catch shows the error, keeps the first definition and lets parsing continue.
                    Try
                        Select Case ThisMode
                            Case 3
                                Profile_Database.Add(InputData(0), DB_Entry)
                            Case 4
                                Segment_Database.Add(InputData(0), DB_Entry)
                            Case 1
                                Tuning_Database.Add(InputData(0), DB_Entry)
                            Case 2
                                Simulator_Database.Add(InputData(0), DB_Entry)
                            Case Else
                                Configuration_Database.Add(InputData(0), DB_Entry)
                        End Select
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End If
            Loop
        Catch ex As Exception
            MsgBox("File Read access denied <" & DB_Filename & ">" & vbCrLf & ex.ToString & vbCrLf & "[" & Str & "]")
            If DataFile IsNot StreamReader.Null Then DataFile.Close()
            Exit Sub
        End Try

        DataFile.Close()
        Exit Sub
    End Sub

    'Converts a hex string into a uint 32 number
    Private Function FromHex(ByRef Str As String) As UInt32
        Dim Val As UInt32 = 0
        Dim Temp As Byte

        If Str.StartsWith("0x") Then
            Str = Str.Remove(0, 2)
        End If

        Try
            For Each Digit As Char In Str
                ' A character below '0' makes this subtraction negative, so the Byte conversion
                ' overflows; the Catch shows the error and the value built from the earlier digits
                ' is returned.
                Temp = CType(Asc(Digit) - Asc("0"), System.Byte)

                If Digit >= "a" Then
                    Temp -= CType(39, Byte) 'Convert lower case a-f to hex number
                ElseIf Digit >= "A" Then
                    Temp -= CType(7, Byte) 'Convert upper case A-F to hex number
                End If
                Val = ((Val << 4) + Temp)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Return Val
    End Function

End Module

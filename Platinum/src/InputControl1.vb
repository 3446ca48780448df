''' <summary>
''' Input settings holder: input type, sensor choices and the process scaling points per range.
''' Only the Annunciators designer places one.
''' </summary>
Public Class InputControl1

    ''' <summary>
    ''' Each enum here has a single member, so every property typed by one of them starts at that
    ''' member (value 0); a new instance reads Thermocouple, J, RTD_385_100_TYPE and so on until
    ''' set.
    ''' </summary>
    Public Enum InputType
        Thermocouple
    End Enum

    ''' <summary>
    ''' Only J is declared, so any other thermocouple code held here must arrive as a cast integer
    ''' with no named member.
    ''' </summary>
    Public Enum TC_Types
        J
    End Enum

    Public Enum RTD_Type
        RTD_385_100_TYPE
    End Enum

    Public Enum RTD_Wires
        RTD_2_WIRE
    End Enum

    Public Enum Thermistor_Type
        THERMISTOR_2_25_K
    End Enum

    Public Enum Process_Type
        PROCESS_4_20_MA
    End Enum

    ''' <summary>
    ''' MANUAL is the only declared mode, so each range's Mode property defaults to it.
    ''' </summary>
    Public Enum Process_Mode
        MANUAL
    End Enum

    ''' <summary>
    ''' Plain auto-properties with no change notification, so whoever sets a value must also refresh
    ''' any display bound to it.
    ''' </summary>
    Public Property AutoUpdate_Enable As Boolean
    ''' <summary>
    ''' Input_Type picks the sensor family; the TC, RTD, Thermistor and Process selections below are
    ''' all kept at once, whichever family is chosen.
    ''' </summary>
    Public Property Input_Type As InputType
    Public Property Input_TC_Type As TC_Types
    Public Property Input_RTD_Type As RTD_Type
    Public Property Input_RTD_Wires As RTD_Wires
    Public Property Input_Thermistor_Type As Thermistor_Type
    Public Property Input_Process_Type As Process_Type

    ''' <summary>
    ''' Each of the five process ranges repeats one pattern: a Mode, then two Live points and two
    ''' Manual points, each point an IN value paired with an RD value.
    ''' </summary>
    Public Property Process_4_20_Mode As Process_Mode
    ''' <summary>
    ''' The Live pair IN1/RD1 and IN2/RD2 is stored apart from the Manual pair, so switching Mode
    ''' does not overwrite the other set; all Single values start at 0.
    ''' </summary>
    Public Property Process_4_20_Live_IN1 As Single
    Public Property Process_4_20_Live_IN2 As Single
    Public Property Process_4_20_Live_RD1 As Single
    Public Property Process_4_20_Live_RD2 As Single
    Public Property Process_4_20_Manual_IN1 As Single
    Public Property Process_4_20_Manual_IN2 As Single
    Public Property Process_4_20_Manual_RD1 As Single
    Public Property Process_4_20_Manual_RD2 As Single

    ''' <summary>
    ''' The same nine-property layout as the 4_20 block, repeated for the 0_24 range.
    ''' </summary>
    Public Property Process_0_24_Mode As Process_Mode
    Public Property Process_0_24_Live_IN1 As Single
    Public Property Process_0_24_Live_IN2 As Single
    Public Property Process_0_24_Live_RD1 As Single
    Public Property Process_0_24_Live_RD2 As Single
    Public Property Process_0_24_Manual_IN1 As Single
    Public Property Process_0_24_Manual_IN2 As Single
    Public Property Process_0_24_Manual_RD1 As Single
    Public Property Process_0_24_Manual_RD2 As Single

    ''' <summary>
    ''' The same layout again, for the 0_10 range.
    ''' </summary>
    Public Property Process_0_10_Mode As Process_Mode
    Public Property Process_0_10_Live_IN1 As Single
    Public Property Process_0_10_Live_IN2 As Single
    Public Property Process_0_10_Live_RD1 As Single
    Public Property Process_0_10_Live_RD2 As Single
    Public Property Process_0_10_Manual_IN1 As Single
    Public Property Process_0_10_Manual_IN2 As Single
    Public Property Process_0_10_Manual_RD1 As Single
    Public Property Process_0_10_Manual_RD2 As Single

    ''' <summary>
    ''' The same layout again, for the 0_1 range.
    ''' </summary>
    Public Property Process_0_1_Mode As Process_Mode
    Public Property Process_0_1_Live_IN1 As Single
    Public Property Process_0_1_Live_IN2 As Single
    Public Property Process_0_1_Live_RD1 As Single
    Public Property Process_0_1_Live_RD2 As Single
    Public Property Process_0_1_Manual_IN1 As Single
    Public Property Process_0_1_Manual_IN2 As Single
    Public Property Process_0_1_Manual_RD1 As Single
    Public Property Process_0_1_Manual_RD2 As Single

    ''' <summary>
    ''' The same layout again, for the 0_P1 range, the last of the five.
    ''' </summary>
    Public Property Process_0_P1_Mode As Process_Mode
    Public Property Process_0_P1_Live_IN1 As Single
    Public Property Process_0_P1_Live_IN2 As Single
    Public Property Process_0_P1_Live_RD1 As Single
    Public Property Process_0_P1_Live_RD2 As Single
    Public Property Process_0_P1_Manual_IN1 As Single
    Public Property Process_0_P1_Manual_IN2 As Single
    Public Property Process_0_P1_Manual_RD1 As Single
    Public Property Process_0_P1_Manual_RD2 As Single

End Class

''' <summary>
''' Register numbers and sizes the screens use by name.
''' </summary>
Public Module PlatinumConstants

    Public Const REG_SETPOINT1_MODE As Integer = &H2E0
    Public Const REG_SETPOINT1 As Integer = &H2E2
    Public Const REG_SETPOINT2_MODE As Integer = &H2E8
    Public Const REG_SETPOINT2_THRESHOLD As Integer = &H2EA
    Public Const REG_SETPOINT2_DEVIATION As Integer = &H2EC

    ''' <summary>
    ''' Profiles run from 1 to PROFILE_MAX - 1; each holds PROFILE_SEGMENTS segments.
    ''' </summary>
    Public Const PROFILE_MAX As Integer = 100
    Public Const PROFILE_SEGMENTS As Integer = 8

End Module

''' <summary>
''' User calibration registers (TCAL block, &amp;H250 to &amp;H25F).
''' </summary>
Public Enum CommandID
    Cmd_TCAL_Type = &H250
    Cmd_TCAL_VS_IcePt = &H251
    Cmd_TCAL_VS_1 = &H252
    Cmd_TCAL_VS_2P_Low = &H254
    Cmd_TCAL_VS_2P_High = &H256
    Cmd_TCAL_Offset_IcePt = &H258
    Cmd_TCAL_Offset_1P = &H25A
    Cmd_TCAL_Offset_2P = &H25C
    Cmd_TCAL_Gain_2P = &H25E
End Enum

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Output function (OUTPUT_n_MODE, base + 1 of each output block); the codes of the output
    /// screen's mode list
    /// </summary>
    public enum OutputModes
    {
        Off = 0,
        OUTPUT_MODE_OFF = 0,
        Pid = 1,
        OUTPUT_MODE_PID = 1,
        ON_OFF = 2,
        OUTPUT_MODE_ON_OFF = 2,
        RETRAN = 3,
        OUTPUT_MODE_RETRANSMIT = 3,
        ALM1 = 4,
        ALM2 = 5,
        RE_ON = 6,
        SE_ON = 7,
        PIDB = 8,
        Pid2WithoutRate = 8,
        OUTPUT_MODE_MEASUREMENT_PID2 = 8,
        SENSOR_ERROR = 9,
        OPEN_LOOP = 10
    }

    /// <summary>
    /// Output hardware type: one bit in the low 12 bits of OUTPUT_n_HW_TYPE
    /// </summary>
    public enum OutputTypes
    {
        Null = 0,
        Not_Defined = 0,
        STR = 1,
        SSR = 2,
        DTR = 4,
        DC = 8,
        AN = 16,
        IAN = 32,
        IDC = 64,
        // No evidence for these three: distinct bits below 0x1000
        SSRD = 128,
        FDTR = 256,
        SSRS = 512
    }

    /// <summary>
    /// Output action (PID action and on/off action): 0 reverse, 1 direct, 2 both (split)
    /// </summary>
    public enum OutputActions
    {
        Reverse = 0,
        OutputOnOffAction_Reverse = 0,
        Direct = 1,
        OutputOnOffAction_Direct = 1,
        ReverseDirect = 2,
        OutputOnOffAction_Split = 2,
        // No evidence: any value other than 0 and 1
        DoNoAction = 3
    }

    /// <summary>
    /// Alarm mode; no member is used (the alarm screen's codes are 0 absolute, 1 deviation SP1,
    /// 2 deviation SP2, 3 deviation control setpoint)
    /// </summary>
    public enum AlarmModes
    {
    }

    /// <summary>
    /// Analog output range; no member is used (the output screen's codes are 0 "0-10", 1 "0-5",
    /// 2 "0-20", 3 "4-20", 4 "0-24")
    /// </summary>
    public enum OutputRange
    {
    }

    /// <summary>
    /// Setpoint 2 mode (SETPOINT_2_MODE)
    /// </summary>
    public enum Setpoint_Modes
    {
        Absolute = 0,
        Deviation = 1
    }

    /// <summary>
    /// Auxiliary (remote setpoint) input type (RSP_PROCESS_RANGE, 0x3D0)
    /// </summary>
    public enum Auxiliary_Types
    {
        am_4_20ma = 0,
        am_0_24ma = 1,
        am_0_10vdc = 2,
        am_0_1vdc = 3
    }

    /// <summary>
    /// Output hardware type under the annunciator screen's names (same bits as OutputTypes)
    /// </summary>
    public enum Output_Type
    {
        OUTPUT_SPST_RELAY = 1,
        OUTPUT_SPST_SSR = 2,
        OUTPUT_SPDT_RELAY = 4,
        DC_PULSE_PROP_CYCLE = 8,
        ANALOG_VDC = 16,
        DC_PULSE_PROP_CYCLE_ISO = 64
    }

    /// <summary>
    /// Module codes written to HW_OUT_CONFIG; the other codes (18 to 23) are cast from numbers
    /// </summary>
    public enum OutputModules
    {
        None = 1
    }

    /// <summary>
    /// Smart output module codes written to HW_OUT_CONFIG
    /// </summary>
    public enum PlatinumHWOutputConfig
    {
        NOT_OK = 15,
        SMART_ANALOG = 16,
        SMART_RELAY = 17
    }

    /// <summary>
    /// Display type (DEVICE_CONFIG bits 0-3 and 4-7). No evidence for the values but None = 0.
    /// </summary>
    public enum MB_DISPLAY_TYPE
    {
        None = 0,
        SMALL_5_DIGIT = 1,
        LARGE_6_DIGIT = 2,
        SMALL_6_DIGIT = 3
    }

    /// <summary>
    /// Power supply (DEVICE_CONFIG bits 8-11). No evidence for the values.
    /// </summary>
    public enum MB_POWER_SUPPLY
    {
        AC = 0,
        DC = 1
    }

    /// <summary>
    /// Brand (DEVICE_CONFIG bits 10-11). No evidence for the values.
    /// </summary>
    public enum MB_BRAND
    {
        PELDENOR = 0,
        NEWPORT = 1
    }

    /// <summary>
    /// Case (DEVICE_CONFIG bits 12-14). No evidence for the values.
    /// </summary>
    public enum MB_Package
    {
        D8 = 0,
        D8UP = 1,
        D16 = 2,
        D32 = 3
    }

    /// <summary>
    /// Model (DEVICE_CONFIG bits 16-18). No evidence for the values.
    /// </summary>
    public enum MB_Model
    {
        Meter = 0,
        Controller = 1
    }

    /// <summary>
    /// Alarm block layout: alarm 2's block follows alarm 1's (0x500, 0x520)
    /// </summary>
    public enum MB_Alarm_Registers
    {
        MB_Alarm_Register_Space = 0x20
    }

    /// <summary>
    /// Simulator block layout: the aux input simulator's block follows the input's (0x6C0, 0x6E0)
    /// </summary>
    public enum MB_Simulator_Registers
    {
        P_MB_Sim_Block_Size = 0x20
    }

    /// <summary>
    /// Register addresses the screens name
    /// </summary>
    public enum PlatinumRegisters
    {
        DEVICE_ID = 0x200,
        APP_VERSION = 0x202,
        // No evidence: a free register after the system info block
        BOOTLOADER_VERSION = 0x208,

        // Output blocks, 0x20 registers each: hardware type at +0, function at +1, action at +2
        A1_CONFIG = 0x400,
        A2_CONFIG = 0x420,
        A3_CONFIG = 0x440,
        A4_CONFIG = 0x460,
        A5_CONFIG = 0x480,
        A6_CONFIG = 0x4A0,
        Output_1_base = 0x400,
        Output_2_base = 0x420,
        Output_3_base = 0x440,
        Output_4_base = 0x460,
        Output_5_base = 0x480,
        Output_6_base = 0x4A0,
        eConfigOutputFunction1 = 0x400,
        eConfigOutputFunction2 = 0x420,
        eConfigOutputFunction3 = 0x440,
        eConfigOutputFunction4 = 0x460,
        eConfigOutputFunction5 = 0x480,
        eConfigOutputFunction6 = 0x4A0,
        // No evidence: the last, unused register of each output block
        Output_1_control = 0x41F,
        Output_2_control = 0x43F,
        Output_3_control = 0x45F,
        Output_4_control = 0x47F,
        Output_5_control = 0x49F,
        Output_6_control = 0x4BF,

        MB_Alarm_Config = 0x500,
        P_Simulator_Base_Address = 0x6C0,

        DEVICE_FEATURE = 0x1000,
        // No evidence: free registers beside DEVICE_FEATURE
        DEVICE_CONFIG = 0x1002,
        FLASH_APP_START_DELAY = 0x1004,
        HW_OUT_CONFIG = 0x1020
    }
}

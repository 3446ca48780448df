namespace Peldenor.Sensor.SmartSensor
{
    /// <summary>
    /// Size of an I2C register value: the number of bytes moved, 0 meaning one byte
    /// </summary>
    public enum I2C_Datatypes
    {
        UINT16_TYPE = 2,
        UINT32_TYPE = 4,
        I2C_LONG = 4
    }

    /// <summary>
    /// Result of an I2C transfer through the bridge. Only DONE = 0 is known from the callers;
    /// the other values are distinct, with no evidence for the numbers.
    /// </summary>
    public enum I2C_ERRORS
    {
        DONE = 0,
        INV_LEN = 1,
        MODBUS_ERR = 2,
        I2C_ERR = 3,
        TIMEOUT = 4
    }

    /// <summary>
    /// I2C addresses of the plug-in modules (the base board, never named, is 80)
    /// </summary>
    public enum Enum_SmartModule_Address
    {
        SMART_OUTPUT = 96,
        ISOLATED_OUTPUT = 98,
        SMART_SENSOR = 104
    }

    /// <summary>
    /// The same module addresses under the names the configuration screen uses
    /// </summary>
    public enum I2CModbusAddress
    {
        SmartModule = 96,
        IsolOutputModule = 98
    }

    /// <summary>
    /// Module registers every smart module answers. GUID (0) and version (4) are the registers
    /// the output screens read; I2C_Get_CNDF has no evidence and gets the next free index.
    /// </summary>
    public enum E_SS_COMMANDS
    {
        I2C_CMD_GET_GUID = 0,
        I2C_CMD_GET_REVISION_MAJOR_MINOR = 4,
        I2C_Get_CNDF = 8
    }

    /// <summary>
    /// Smart output module registers, read as 16-bit values. No evidence for the numbers: they are
    /// distinct and clear of 0 to 11 (GUID, version, channel count, bootloader mode at 10).
    /// </summary>
    public enum E_SS_OUT_COMMANDS
    {
        I2C_CMD_OUTPUT_SYSTEM_CONTROL = 0x10,
        I2C_CMD_OUTPUT_FAULT = 0x12,
        I2C_CMD_OUTPUT_INTERRUPT_CONTROL = 0x14,
        I2C_CMD_OUTPUT_TEMP_VOLT = 0x16,
        I2C_CMD_OUTPUT_SYSTEM_STATUS = 0x18
    }
}

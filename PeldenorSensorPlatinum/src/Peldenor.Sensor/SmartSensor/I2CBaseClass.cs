namespace Peldenor.Sensor.SmartSensor
{
    using System;

    /// <summary>
    /// Base of the I2C bus accesses: the transfers are the transport's, the module ID and version
    /// are read the same way on every transport
    /// </summary>
    public abstract class I2CBaseClass : II2CInterface
    {
        public abstract I2C_ERRORS Read<T>(int channel, int address, int register, I2C_Datatypes type, out T value, int offset = 0);

        public abstract I2C_ERRORS Write<T>(int channel, int address, int register, I2C_Datatypes type, T value, int offset = 0);

        /// <summary>
        /// The module's GUID (register 0) as eight hex digits
        /// </summary>
        public string GetDeviceID(int channel, Enum_SmartModule_Address address)
        {
            uint id;
            var result = Read(channel, (int)address, (int)E_SS_COMMANDS.I2C_CMD_GET_GUID, I2C_Datatypes.UINT32_TYPE, out id);
            if (result != I2C_ERRORS.DONE)
                throw new Exception("Reading the device ID of module " + address + " failed: " + result);
            return id.ToString("X8");
        }

        /// <summary>
        /// The module's firmware version (register 4) as text
        /// </summary>
        public string GetVersion(int channel, Enum_SmartModule_Address address)
        {
            uint version;
            var result = Read(channel, (int)address, (int)E_SS_COMMANDS.I2C_CMD_GET_REVISION_MAJOR_MINOR, I2C_Datatypes.UINT32_TYPE, out version);
            if (result != I2C_ERRORS.DONE)
                throw new Exception("Reading the firmware version of module " + address + " failed: " + result);
            return ConvertUtil.VersionToString(ref version);
        }
    }
}

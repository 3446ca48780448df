namespace Peldenor.Sensor.SmartSensor
{
    /// <summary>
    /// Register access to the modules on the controller's I2C bus
    /// </summary>
    public interface II2CInterface
    {
        I2C_ERRORS Read<T>(int channel, int address, int register, I2C_Datatypes type, out T value, int offset = 0);

        I2C_ERRORS Write<T>(int channel, int address, int register, I2C_Datatypes type, T value, int offset = 0);

        string GetDeviceID(int channel, Enum_SmartModule_Address address);

        string GetVersion(int channel, Enum_SmartModule_Address address);
    }
}

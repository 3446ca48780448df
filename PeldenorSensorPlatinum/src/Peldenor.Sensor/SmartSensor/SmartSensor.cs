namespace Peldenor.Sensor.SmartSensor
{
    using System;

    /// <summary>
    /// The smart sensor module: its registers, reached through the controller's I2C bridge on
    /// channel 0 at the module's address
    /// </summary>
    public class SmartSensor : Device, IDisposable
    {
        private I2CModbus _i2c;

        public SmartSensor(CommunicationProxy proxy)
        {
            _i2c = new I2CModbus { Proxy = proxy };
        }

        public I2C_ERRORS Read<T>(int register, I2C_Datatypes type, out T value, int offset)
        {
            return _i2c.Read(0, (int)Enum_SmartModule_Address.SMART_SENSOR, register, type, out value, offset);
        }

        public I2C_ERRORS Write<T>(int register, I2C_Datatypes type, T value, int offset)
        {
            return _i2c.Write(0, (int)Enum_SmartModule_Address.SMART_SENSOR, register, type, value, offset);
        }

        public override int Write<TReg, TType>(TReg register, TType dataType, object value, int offset = 0)
        {
            return (int)Write(Convert.ToInt32(register), (I2C_Datatypes)Convert.ToInt32(dataType), Convert.ToUInt32(value), offset);
        }

        /// <summary>
        /// Lets go of the proxy; the proxy itself belongs to its owner, who disposes it
        /// </summary>
        public void Dispose()
        {
            _i2c.Proxy = null;
        }
    }
}

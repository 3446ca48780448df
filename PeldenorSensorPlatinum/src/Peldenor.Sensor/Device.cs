namespace Peldenor.Sensor
{
    /// <summary>
    /// A device whose registers are written by register and data type
    /// </summary>
    public abstract class Device
    {
        /// <summary>
        /// Writes value to register as dataType
        /// </summary>
        /// <returns>0 on success</returns>
        public abstract int Write<TReg, TType>(TReg register, TType dataType, object value, int offset = 0);
    }
}

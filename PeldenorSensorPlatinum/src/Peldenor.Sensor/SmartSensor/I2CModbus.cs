namespace Peldenor.Sensor.SmartSensor
{
    using System;
    using System.Diagnostics;
    using System.Threading;

    /// <summary>
    /// I2C transfers through the controller's Modbus bridge: a 32-bit command/status word at
    /// register 0x1010 and the data bytes in the 32-bit words from 0x1012, four bytes a word,
    /// lowest byte first
    /// </summary>
    public class I2CModbus : I2CBaseClass
    {
        /// <summary>
        /// Command word layout: index bits 0-7, address bits 8-14, channel bits 16-18, byte count
        /// minus one bits 20-23, read and write request bits 24 and 25; the controller answers with
        /// done (bit 30) or error (bit 31)
        /// </summary>
        public const uint INDEX_MASK = 0x000000FF;
        public const int INDEX_SHIFT = 0;
        public const uint ADDRESS_MASK = 0x00007F00;
        public const int ADDRESS_SHIFT = 8;
        public const uint CHANNEL_MASK = 0x00070000;
        public const int CHANNEL_SHIFT = 16;
        public const uint BYTECOUNT_MASK = 0x00F00000;
        public const int BYTECOUNT_SHIFT = 20;
        public const uint READ_REQUEST = 0x01000000;
        public const uint WRITE_REQUEST = 0x02000000;
        public const uint DONE_FLAG = 0x40000000;
        public const uint ERROR_FLAG = 0x80000000;

        /// <summary>
        /// The bridge registers (4112 and 4114)
        /// </summary>
        private const int COMMAND_REGISTER = 0x1010;
        private const int DATA_REGISTER = 0x1012;

        /// <summary>
        /// The status is polled at most this many times, this far apart, and no longer than this
        /// </summary>
        private const int POLL_COUNT = 50;
        private const int POLL_INTERVAL = 10;
        private const int POLL_TIMEOUT = 1000;

        /// <summary>
        /// The proxy of the controller the modules sit on
        /// </summary>
        public CommunicationProxy Proxy { get; set; }

        /// <summary>
        /// Reads a value of 1, 2 or 4 bytes (type 0, UINT16_TYPE, UINT32_TYPE) from a module register
        /// </summary>
        public override I2C_ERRORS Read<T>(int channel, int address, int register, I2C_Datatypes type, out T value, int offset = 0)
        {
            value = default(T);
            int count = ByteCount(type);
            if (count < 1 || count > 4)
                return I2C_ERRORS.INV_LEN;

            var result = Transfer(Command(channel, address, register + offset, count) | READ_REQUEST);
            if (result != I2C_ERRORS.DONE)
                return result;

            uint word;
            if (Proxy.Read(DATA_REGISTER, out word, 4, 0) != 0)
                return I2C_ERRORS.MODBUS_ERR;
            value = (T)Convert.ChangeType(word & Mask(count), typeof(T));
            return I2C_ERRORS.DONE;
        }

        /// <summary>
        /// Writes a value of 1, 2 or 4 bytes (type 0, UINT16_TYPE, UINT32_TYPE) to a module register
        /// </summary>
        public override I2C_ERRORS Write<T>(int channel, int address, int register, I2C_Datatypes type, T value, int offset = 0)
        {
            int count = ByteCount(type);
            if (count < 1 || count > 4)
                return I2C_ERRORS.INV_LEN;

            // The data goes in before the command, so it is in place when the request is issued
            if (Proxy == null || Proxy.Write(DATA_REGISTER, Convert.ToUInt32(value) & Mask(count), 0) != 0)
                return I2C_ERRORS.MODBUS_ERR;

            return Transfer(Command(channel, address, register + offset, count) | WRITE_REQUEST);
        }

        /// <summary>
        /// Issues the command and polls the status until the controller sets done or error
        /// </summary>
        private I2C_ERRORS Transfer(uint command)
        {
            // Offline there is no proxy, so no bridge to reach
            if (Proxy == null || Proxy.Write(COMMAND_REGISTER, command, 0) != 0)
                return I2C_ERRORS.MODBUS_ERR;

            var watch = Stopwatch.StartNew();
            for (int i = 0; i < POLL_COUNT && watch.ElapsedMilliseconds < POLL_TIMEOUT; i++)
            {
                uint status;
                if (Proxy.Read(COMMAND_REGISTER, out status, 4, 0) != 0)
                    return I2C_ERRORS.MODBUS_ERR;
                if ((status & ERROR_FLAG) != 0)
                    return I2C_ERRORS.I2C_ERR;
                if ((status & DONE_FLAG) != 0)
                    return I2C_ERRORS.DONE;
                Thread.Sleep(POLL_INTERVAL);
            }
            return I2C_ERRORS.TIMEOUT;
        }

        private static uint Command(int channel, int address, int register, int count)
        {
            return (((uint)register << INDEX_SHIFT) & INDEX_MASK)
                | (((uint)address << ADDRESS_SHIFT) & ADDRESS_MASK)
                | (((uint)channel << CHANNEL_SHIFT) & CHANNEL_MASK)
                | (((uint)(count - 1) << BYTECOUNT_SHIFT) & BYTECOUNT_MASK);
        }

        /// <summary>
        /// The type's value is the byte count; 0 is a single byte
        /// </summary>
        private static int ByteCount(I2C_Datatypes type)
        {
            return type == 0 ? 1 : (int)type;
        }

        private static uint Mask(int count)
        {
            return count == 4 ? 0xFFFFFFFF : (1u << (8 * count)) - 1;
        }
    }
}

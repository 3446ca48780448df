namespace Peldenor.Sensor.Platinum
{
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Platinum controller for offline mode: no device and no proxy; the registers live in memory,
    /// every one starting at 0, with two-register values laid out as on the device (high word at
    /// the lower register)
    /// </summary>
    public class VirtualPlatinum : PlatinumController
    {
        /// <summary>
        /// Register map: one 16-bit word per register written so far
        /// </summary>
        private Dictionary<int, ushort> _registers = new Dictionary<int, ushort>();

        /// <summary>
        /// Initializes a new instance of the VirtualPlatinum class
        /// </summary>
        public VirtualPlatinum()
        {
        }

        public override float ReadFloatValue(int register, int offset = 0)
        {
            lock (this)
            {
                return BitConverter.ToSingle(BitConverter.GetBytes(GetLong(register + offset)), 0);
            }
        }

        public override ushort ReadIntValue(int register, int offset = 0)
        {
            lock (this)
            {
                return Get(register + offset);
            }
        }

        public override uint ReadLongValue(int register, int offset = 0)
        {
            lock (this)
            {
                return GetLong(register + offset);
            }
        }

        public override bool WriteFloatValue(int register, float value)
        {
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                SetLong(register, BitConverter.ToUInt32(BitConverter.GetBytes(value), 0));
                return true;
            }
        }

        public override bool WriteIntValue(int register, ushort value)
        {
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                _registers[register] = value;
                return true;
            }
        }

        public override bool WriteLongValue(int register, uint value)
        {
            lock (this)
            {
                if (!ValidCheck(register))
                    return false;

                SetLong(register, value);
                return true;
            }
        }

        private ushort Get(int register)
        {
            ushort value;
            _registers.TryGetValue(register, out value);
            return value;
        }

        private uint GetLong(int register)
        {
            return ((uint)Get(register) << 16) | Get(register + 1);
        }

        private void SetLong(int register, uint value)
        {
            _registers[register] = (ushort)(value >> 16);
            _registers[register + 1] = (ushort)value;
        }

        /// <summary>
        /// The rule of PlatinumController.ValidCheck (private there), so offline the same writes are
        /// refused as online: above 0x1000, except 0x1010 to 0x101F, unless the extension port is
        /// enabled
        /// </summary>
        private bool ValidCheck(int register)
        {
            if (!IsExtensionEnabled)
                return (register <= 0x1000 || register >= 0x1010) && register < 0x1020;

            return true;
        }
    }
}

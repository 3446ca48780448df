namespace Peldenor.Sensor
{
    using System;
    using System.IO;
    using Peldenor.Sensor.CommLib;

    /// <summary>
    /// Register access to one device over one channel: read holding registers (0x03), write single
    /// register (0x06) and write multiple registers (0x10)
    /// </summary>
    public class CommunicationProxy : IDisposable
    {
        private readonly object _sync = new object();
        private TransactionLoggingHandler _loggingHandler;

        public CommunicationProxy(CommClient channel)
        {
            CommChannel = channel;
        }

        public CommClient CommChannel { get; private set; }

        public CommParams CommunicationParams
        {
            get { return CommChannel.CommParams; }
        }

        public bool IsConnected
        {
            get { return CommChannel.IsOpen; }
        }

        public ConnectionType CommType
        {
            get
            {
                if (CommunicationParams is UsbParams)
                    return ConnectionType.USB;
                if (CommunicationParams is SerialCommParams)
                    return ConnectionType.Serial;
                return ConnectionType.TCPIP;
            }
        }

        public TransactionLoggingHandler LoggingHandler
        {
            set { _loggingHandler = value; }
        }

        public void Open()
        {
            CommChannel.Open();
        }

        public void Close()
        {
            CommChannel.Close();
        }

        /// <summary>
        /// Reads a value starting at register. size is in bytes (2 for one register, 4 for two;
        /// 0 means the size of T); two-register values have the high word at the lower address.
        /// offset is informational: register is already the absolute address.
        /// </summary>
        /// <returns>0 on success, else the Modbus exception code</returns>
        public int Read<T>(int register, out T value, int size, int offset)
        {
            uint raw;
            int code = ReadRaw(register, ((size == 0 ? SizeOf(typeof(T)) : size) + 1) / 2, out raw);
            value = code == 0 ? (T)FromRaw(raw, typeof(T)) : default(T);
            return code;
        }

        /// <summary>
        /// Reads a value of the given type (UInt16, UInt32 or Single) and converts it to T
        /// </summary>
        /// <returns>True on success</returns>
        public bool Read<T>(int register, Type type, out T value)
        {
            uint raw;
            int code = ReadRaw(register, SizeOf(type) / 2, out raw);
            value = code == 0 ? (T)Convert.ChangeType(FromRaw(raw, type), typeof(T)) : default(T);
            return code == 0;
        }

        private int ReadRaw(int register, int count, out uint raw)
        {
            raw = 0;
            var response = Exchange(new byte[] { 0x03, (byte)(register >> 8), (byte)register, 0, (byte)count });
            if ((response[0] & 0x80) != 0)
                return response[1];
            if (response.Length < 2 + 2 * count || response[1] != 2 * count)
                throw new IOException("Short read response from the device");
            for (int i = 0; i < count; i++)
                raw = (raw << 16) | (uint)((response[2 + 2 * i] << 8) | response[3 + 2 * i]);
            return 0;
        }

        /// <summary>
        /// Writes a 16-bit value with function 0x06, a 32-bit one (float, uint, int) with 0x10 over
        /// two registers, high word first
        /// </summary>
        /// <returns>0 on success, else the Modbus exception code</returns>
        public int Write<T>(int register, T value, int offset)
        {
            byte[] pdu;
            if (SizeOf(typeof(T)) <= 2)
            {
                ushort v = (ushort)ToRaw(value);
                pdu = new byte[] { 0x06, (byte)(register >> 8), (byte)register, (byte)(v >> 8), (byte)v };
            }
            else
            {
                uint v = ToRaw(value);
                pdu = new byte[] { 0x10, (byte)(register >> 8), (byte)register, 0, 2, 4,
                    (byte)(v >> 24), (byte)(v >> 16), (byte)(v >> 8), (byte)v };
            }
            var response = Exchange(pdu);
            return (response[0] & 0x80) != 0 ? response[1] : 0;
        }

        private byte[] Exchange(byte[] pdu)
        {
            lock (_sync)
            {
                var response = CommChannel.Transact(pdu, _loggingHandler);
                if (response.Length < 2 || (response[0] & 0x7F) != pdu[0])
                    throw new IOException("Unexpected response from the device");
                return response;
            }
        }

        private static int SizeOf(Type type)
        {
            if (type == typeof(ushort) || type == typeof(short) || type == typeof(byte))
                return 2;
            return 4;
        }

        private static object FromRaw(uint raw, Type type)
        {
            if (type == typeof(float))
                return BitConverter.ToSingle(BitConverter.GetBytes(raw), 0);
            if (type == typeof(ushort))
                return (ushort)raw;
            if (type == typeof(short))
                return unchecked((short)raw);
            if (type == typeof(int))
                return unchecked((int)raw);
            if (type == typeof(uint))
                return raw;
            return Convert.ChangeType(raw, type);
        }

        private static uint ToRaw<T>(T value)
        {
            object v = value;
            if (v is float)
                return BitConverter.ToUInt32(BitConverter.GetBytes((float)v), 0);
            if (v is short)
                return unchecked((ushort)(short)v);
            if (v is int)
                return unchecked((uint)(int)v);
            return Convert.ToUInt32(v);
        }

        /// <summary>
        /// Closes the link; a second call does nothing
        /// </summary>
        public void Dispose()
        {
            CommChannel.Close();
        }
    }

    /// <summary>
    /// Builds the proxy for a set of link parameters and opens its link
    /// </summary>
    public static class DeviceFactory
    {
        public static CommunicationProxy CreateProxy(CommParams param, ProtocolType protocol)
        {
            if (protocol != ProtocolType.Modbus && protocol != ProtocolType.ModbusRTU && protocol != ProtocolType.ModbusTCP)
                throw new NotSupportedException("The " + protocol + " protocol is not supported");
            if (param == null)
                throw new InvalidParametersException("Device parameters is empty");
            CommClient channel;
            if (param is TCPCommParams)
                channel = new CommClientTcp(param);
            else if (param is UsbParams)
                channel = new CommClientUsb(param);
            else if (param is SerialCommParams)
                channel = new CommClientSerial(param);
            else
                throw new InvalidParametersException("Unknown connection parameters " + param.GetType().Name);
            channel.Open();
            return new CommunicationProxy(channel);
        }
    }
}

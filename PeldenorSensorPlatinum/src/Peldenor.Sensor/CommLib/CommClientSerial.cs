/*
 * Carries Modbus RTU requests over a serial port. CommClient.Transact calls BuildFrame, Send,
 * Receive and ExtractPdu in that order. Each frame is the slave id, the PDU and a CRC-16 sent low
 * byte first. Receive works out the full response length from its first three bytes, so it reads
 * exactly one response instead of waiting for a silent gap. The port lives in _port between Open
 * and Close, and CommClientUsb changes only how that port is created.
 */
namespace Peldenor.Sensor.CommLib
{
    using System;
    using System.IO;
    using System.IO.Ports;

    /// <summary>
    /// Modbus RTU over a serial port: slave id, PDU, CRC-16 low byte first
    /// </summary>
    public class CommClientSerial : CommClient
    {
        /// <summary>
        /// This is null until Open succeeds and again after Close. Transact checks IsOpen before
        /// Send or Receive touch it.
        /// </summary>
        protected SerialPort _port;

        public CommClientSerial(CommParams commParams) : base(commParams)
        {
        }

        public override bool IsOpen
        {
            get { return _port != null && _port.IsOpen; }
        }

        protected virtual SerialPort CreatePort()
        {
            // The cast throws InvalidCastException for other parameter types. CommClientUsb
            // overrides this method, so UsbParams never reach it.
            var p = (SerialCommParams)CommParams;
            return new SerialPort(p.DeviceAddress, p.BaudRate, p.Parity, p.DataBits, p.StopBits);
        }

        public override void Open()
        {
            if (IsOpen)
                return;
            var port = CreatePort();
            // Both timeouts start at CommandTimeout, and ReadExact later lowers ReadTimeout to the
            // time left before its deadline.
            port.ReadTimeout = CommParams.CommandTimeout;
            port.WriteTimeout = CommParams.CommandTimeout;
            try
            {
                port.Open();
            }
            catch (Exception ex)
            {
                // A port that fails to open is disposed and _port keeps its earlier value.
                port.Dispose();
                throw new IOException("Cannot open port " + CommParams.DeviceAddress + ": " + ex.Message, ex);
            }
            _port = port;
        }

        public override void Close()
        {
            if (_port != null)
                _port.Close();
            _port = null;
        }

        protected override byte[] BuildFrame(byte[] pdu, byte slaveId)
        {
            // The frame is the PDU plus three bytes: the slave id in front and the CRC behind. A
            // 5-byte read request PDU gives an 8-byte frame.
            var frame = new byte[pdu.Length + 3];
            frame[0] = slaveId;
            Array.Copy(pdu, 0, frame, 1, pdu.Length);
            // The CRC covers the slave id and the PDU but not its own two bytes.
            ushort crc = Crc16(frame, frame.Length - 2);
            frame[frame.Length - 2] = (byte)(crc & 0xFF);
            frame[frame.Length - 1] = (byte)(crc >> 8);
            return frame;
        }

        protected override void Send(byte[] frame)
        {
            // Leftover bytes, such as a late answer to an earlier request, are dropped so they are
            // not read as this response.
            _port.DiscardInBuffer();
            _port.Write(frame, 0, frame.Length);
        }

        protected override byte[] Receive(byte[] request)
        {
            // One deadline covers the whole response, so the head and the rest share
            // CommandTimeout instead of each getting it in full.
            var deadline = DateTime.UtcNow.AddMilliseconds(CommParams.CommandTimeout);
            var head = ReadExact(3, deadline);
            // For a read, function 0x03 with a byte count of 4 gives 1 + 6 + 2 = 9 bytes. An
            // exception response (0x80 set) gives 5 bytes, and a write echo gives 8.
            var length = 1 + ResponsePduLength(head[1], head[2]) + 2;
            var frame = new byte[length];
            Array.Copy(head, frame, 3);
            var rest = ReadExact(length - 3, deadline);
            Array.Copy(rest, 0, frame, 3, rest.Length);
            return frame;
        }

        protected override byte[] ExtractPdu(byte[] request, byte[] response)
        {
            // The CRC is checked before the slave id, so a garbled id shows as a CRC error.
            ushort crc = Crc16(response, response.Length - 2);
            if (response[response.Length - 2] != (byte)(crc & 0xFF) || response[response.Length - 1] != (byte)(crc >> 8))
                throw new IOException("CRC error in the device's response");
            if (response[0] != request[0])
                throw new IOException("Response from slave " + response[0] + " to a request for slave " + request[0]);
            // This strips the slave id and CRC, so a 9-byte frame yields a 6-byte PDU.
            var pdu = new byte[response.Length - 3];
            Array.Copy(response, 1, pdu, 0, pdu.Length);
            return pdu;
        }

        private byte[] ReadExact(int count, DateTime deadline)
        {
            var buffer = new byte[count];
            int read = 0;
            while (read < count)
            {
                var left = (int)(deadline - DateTime.UtcNow).TotalMilliseconds;
                if (left <= 0)
                    throw new TimeoutException("No response from the device on " + CommParams.DeviceAddress);
                _port.ReadTimeout = left;
                try
                {
                    // Read may return fewer bytes than asked for, so the loop continues until
                    // count bytes have arrived or the deadline passes.
                    read += _port.Read(buffer, read, count - read);
                }
                catch (TimeoutException)
                {
                    throw new TimeoutException("No response from the device on " + CommParams.DeviceAddress);
                }
            }
            return buffer;
        }

        /// <summary>
        /// CRC-16/MODBUS (polynomial 0xA001 reflected, start 0xFFFF)
        /// </summary>
        public static ushort Crc16(byte[] data, int length)
        {
            // Each byte is XORed into the low end of the register. Then come eight right shifts,
            // XORing 0xA001 whenever a 1 bit falls out.
            ushort crc = 0xFFFF;
            for (int i = 0; i < length; i++)
            {
                crc ^= data[i];
                for (int b = 0; b < 8; b++)
                    crc = (crc & 1) != 0 ? (ushort)((crc >> 1) ^ 0xA001) : (ushort)(crc >> 1);
            }
            return crc;
        }
    }

    /// <summary>
    /// USB link: the device's virtual serial port, opened with the SerialPort defaults
    /// </summary>
    public class CommClientUsb : CommClientSerial
    {
        public CommClientUsb(CommParams commParams) : base(commParams)
        {
        }

        /// <summary>
        /// Only the port name is used, so baud rate, parity, data and stop bits stay at the
        /// SerialPort defaults. Open still sets the timeouts.
        /// </summary>
        protected override SerialPort CreatePort()
        {
            return new SerialPort(CommParams.DeviceAddress);
        }
    }
}

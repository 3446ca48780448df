/*
 * Carries Modbus requests over a TCP connection. BuildFrame puts a 7-byte MBAP header before the
 * PDU. Send drains stray input and writes the frame. Receive reads the header, then as many
 * further bytes as its length field gives. _transactionId rises by one per request, and ExtractPdu
 * accepts only a response echoing it. The client and its stream exist between Open and Close, and
 * Close clears both.
 */
namespace Peldenor.Sensor.CommLib
{
    using System;
    using System.IO;
    using System.Net.Sockets;

    /// <summary>
    /// Modbus TCP: MBAP header (transaction id, protocol 0, length, unit id) before the PDU
    /// </summary>
    public class CommClientTcp : CommClient
    {
        private TcpClient _client;
        private NetworkStream _stream;
        /// <summary>
        /// In the default unchecked context this wraps from 65535 to 0; only its two bytes go on
        /// the wire.
        /// </summary>
        private ushort _transactionId;

        public CommClientTcp(CommParams commParams) : base(commParams)
        {
        }

        public override bool IsOpen
        {
            get { return _client != null && _client.Connected; }
        }

        public override void Open()
        {
            if (IsOpen)
                return;
            var p = (TCPCommParams)CommParams;
            var client = new TcpClient();
            try
            {
                // Waiting on the handle bounds the connect time by CommandTimeout. A timeout or
                // refusal lands in the catch, which closes the client and rethrows it as
                // IOException.
                var pending = client.BeginConnect(p.DeviceAddress, p.Port, null, null);
                if (!pending.AsyncWaitHandle.WaitOne(p.CommandTimeout))
                    throw new TimeoutException("no answer");
                client.EndConnect(pending);
            }
            catch (Exception ex)
            {
                client.Close();
                throw new IOException("Cannot connect to " + p.DeviceAddress + ":" + p.Port + ": " + ex.Message, ex);
            }
            // NoDelay sends each short frame at once rather than holding it to coalesce with later
            // data.
            client.NoDelay = true;
            _client = client;
            _stream = client.GetStream();
            _stream.ReadTimeout = p.CommandTimeout;
        }

        public override void Close()
        {
            if (_client != null)
                _client.Close();
            _client = null;
            _stream = null;
        }

        protected override byte[] BuildFrame(byte[] pdu, byte slaveId)
        {
            // The counter is incremented before use, so the first request carries id 1.
            _transactionId++;
            // The header is the id (2 bytes), protocol 0 (2 bytes left zero), the length of unit
            // id plus PDU (2 bytes) and the unit id. A 5-byte PDU gives length 6 and a 12-byte
            // frame.
            var frame = new byte[pdu.Length + 7];
            frame[0] = (byte)(_transactionId >> 8);
            frame[1] = (byte)_transactionId;
            frame[4] = (byte)((pdu.Length + 1) >> 8);
            frame[5] = (byte)(pdu.Length + 1);
            frame[6] = slaveId;
            Array.Copy(pdu, 0, frame, 7, pdu.Length);
            return frame;
        }

        protected override void Send(byte[] frame)
        {
            // Bytes already waiting, such as a late answer to an earlier request, are read and
            // dropped so they cannot pass for this response.
            while (_client.Available > 0)
                _stream.ReadByte();
            _stream.Write(frame, 0, frame.Length);
        }

        protected override byte[] Receive(byte[] request)
        {
            var header = ReadExact(7);
            // The length is big-endian and counts the unit id plus the PDU. Below 2 there would be
            // no function code.
            int length = (header[4] << 8) | header[5];
            if (length < 2)
                throw new IOException("Bad Modbus TCP header from the device");
            // Length 7 gives a 13-byte frame: 7 bytes already read and 6 more to read.
            var frame = new byte[6 + length];
            Array.Copy(header, frame, 7);
            var rest = ReadExact(length - 1);
            Array.Copy(rest, 0, frame, 7, rest.Length);
            return frame;
        }

        protected override byte[] ExtractPdu(byte[] request, byte[] response)
        {
            if (response[0] != request[0] || response[1] != request[1])
                throw new IOException("Response to another transaction");
            // This strips the 7-byte header, leaving the function code and data.
            var pdu = new byte[response.Length - 7];
            Array.Copy(response, 7, pdu, 0, pdu.Length);
            return pdu;
        }

        private byte[] ReadExact(int count)
        {
            var buffer = new byte[count];
            int read = 0;
            try
            {
                while (read < count)
                {
                    int n = _stream.Read(buffer, read, count - read);
                    // Read returns 0 once the peer has closed, and without this check the loop
                    // would never end.
                    if (n == 0)
                        throw new IOException("The device closed the connection");
                    read += n;
                }
            }
            catch (IOException ex) when (ex.InnerException is SocketException)
            {
                // A read timeout arrives as an IOException wrapping a SocketException and becomes
                // a TimeoutException. The peer-closed IOException has no inner exception and
                // passes through unchanged.
                throw new TimeoutException("No response from the device at " + CommParams.DeviceAddress, ex);
            }
            return buffer;
        }
    }
}

namespace Peldenor.Sensor.CommLib
{
    using System;
    using System.IO;

    /// <summary>
    /// A link to one device that carries Modbus requests: the subclasses frame them for their medium
    /// </summary>
    public abstract class CommClient
    {
        protected CommClient(CommParams commParams)
        {
            CommParams = commParams;
        }

        /// <summary>
        /// The parameters the link was made from; the slave id is read from them on every request
        /// </summary>
        public CommParams CommParams { get; private set; }

        public abstract bool IsOpen { get; }

        public abstract void Open();

        public abstract void Close();

        /// <summary>
        /// Sends one request PDU and returns the response PDU. The logger gets the request and the
        /// response frames as hex text, the response empty when nothing came back. No answer
        /// within CommandTimeout, or a broken link, throws.
        /// </summary>
        public byte[] Transact(byte[] pdu, TransactionLoggingHandler logger)
        {
            if (!IsOpen)
                throw new IOException("The link to the device is closed");
            var request = BuildFrame(pdu, (byte)CommParams.EndPointAddress);
            byte[] response = null;
            try
            {
                Send(request);
                response = Receive(request);
            }
            finally
            {
                if (logger != null)
                    logger(ConvertUtil.ToHex(request), response == null ? "" : ConvertUtil.ToHex(response));
            }
            return ExtractPdu(request, response);
        }

        protected abstract byte[] BuildFrame(byte[] pdu, byte slaveId);

        protected abstract void Send(byte[] frame);

        protected abstract byte[] Receive(byte[] request);

        protected abstract byte[] ExtractPdu(byte[] request, byte[] response);

        /// <summary>
        /// Length of a response PDU from its first bytes: exception, read (byte count), or write echo
        /// </summary>
        protected static int ResponsePduLength(byte function, byte next)
        {
            if ((function & 0x80) != 0)
                return 2;
            if (function == 0x03)
                return 2 + next;
            return 5;
        }
    }
}

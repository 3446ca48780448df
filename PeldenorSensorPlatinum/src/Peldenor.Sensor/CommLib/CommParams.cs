namespace Peldenor.Sensor.CommLib
{
    using System;
    using System.IO.Ports;

    /// <summary>
    /// Where a device is reached: the port name or host, the Modbus slave id and the answer timeout
    /// </summary>
    [Serializable]
    public class CommParams
    {
        public CommParams()
        {
            EndPointAddress = 1;
            CommandTimeout = 1000;
        }

        /// <summary>Modbus slave or unit id</summary>
        public int EndPointAddress { get; set; }

        /// <summary>COM port name (USB, serial) or IP address or host name (TCP)</summary>
        public string DeviceAddress { get; set; }

        /// <summary>Time to wait for an answer, in ms</summary>
        public int CommandTimeout { get; set; }
    }

    /// <summary>
    /// USB link: a virtual serial port used with the SerialPort defaults
    /// </summary>
    [Serializable]
    public class UsbParams : CommParams
    {
    }

    [Serializable]
    public class SerialCommParams : CommParams
    {
        public SerialCommParams()
        {
            BaudRate = 9600;
            DataBits = 8;
            Parity = Parity.None;
            StopBits = StopBits.One;
        }

        public int BaudRate { get; set; }
        public int DataBits { get; set; }
        public Parity Parity { get; set; }
        public StopBits StopBits { get; set; }
    }

    [Serializable]
    public class TCPCommParams : CommParams
    {
        public TCPCommParams()
        {
            Port = 502;
        }

        public int Port { get; set; }
    }
}

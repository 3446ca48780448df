namespace Peldenor.Sensor
{
    using System;
    using System.Collections.Generic;
    using Peldenor.Sensor.CommLib;

    /// <summary>
    /// Firmware state of a device, filled by ReadDeviceMeta
    /// </summary>
    public class DeviceStates
    {
        public string Firmware { get; set; }
    }

    /// <summary>
    /// Base of the sensor controllers: holds the settings, the device meta and the communication proxy
    /// </summary>
    public abstract class Controller : IDisposable
    {
        /// <summary>
        /// The proxy every read and write goes through
        /// </summary>
        protected CommunicationProxy _commProxy;

        /// <summary>
        /// Device states read from the device
        /// </summary>
        protected DeviceStates _deviceStates = new DeviceStates();

        private TransactionLoggingHandler _loggingHandler;

        protected Controller() : this(new DeviceSettings(), null, null)
        {
        }

        protected Controller(DeviceSettings settings, CommunicationProxy proxy, DeviceDescripter meta)
        {
            Settings = settings ?? new DeviceSettings();
            Meta = meta ?? new DeviceDescripter();
            _commProxy = proxy;
        }

        public DeviceDescripter Meta { get; private set; }

        public DeviceSettings Settings { get; private set; }

        public CommunicationProxy Proxy
        {
            get { return _commProxy; }
            set
            {
                _commProxy = value;
                if (_commProxy != null && _loggingHandler != null)
                    _commProxy.LoggingHandler = _loggingHandler;
            }
        }

        /// <summary>
        /// Called once per transaction with the request and the response as hex text
        /// </summary>
        public TransactionLoggingHandler LoggingHandler
        {
            set
            {
                _loggingHandler = value;
                if (_commProxy != null)
                    _commProxy.LoggingHandler = value;
            }
        }

        /// <summary>
        /// Opens the proxy the controller holds, or builds one from Settings when it has none
        /// </summary>
        public virtual bool Connect()
        {
            if (_commProxy == null)
            {
                var protocol = Settings.CommParams is TCPCommParams ? ProtocolType.ModbusTCP : ProtocolType.ModbusRTU;
                Proxy = DeviceFactory.CreateProxy(Settings.CommParams, protocol);
            }
            else if (!_commProxy.IsConnected)
                _commProxy.Open();
            return _commProxy.IsConnected;
        }

        public virtual bool Disconnect()
        {
            DisconnectWithoutStop();
            return true;
        }

        /// <summary>
        /// Fills the raw attributes the base knows of: the link the device is reached on
        /// </summary>
        public virtual void ReadDeviceMeta()
        {
            if (Settings.CommParams != null)
            {
                Meta.UpdateDescAttr("Address", Settings.CommParams.DeviceAddress);
                Meta.UpdateDescAttr("EndPoint", Settings.CommParams.EndPointAddress.ToString());
            }
        }

        protected virtual List<RegisterDescripter> GetAvailablePullTable()
        {
            return new List<RegisterDescripter>();
        }

        public virtual bool WriteDeviceParams<T>(string source, string channel, T value)
        {
            return false;
        }

        public virtual void Dispose()
        {
            Disconnect();
        }

        public virtual void SetEndPointAddr(int slaveID)
        {
            Settings.CommParams.EndPointAddress = slaveID;
        }

        protected int Write<T>(int register, T value, int offset)
        {
            return _commProxy.Write(register, value, offset);
        }

        protected int Read<T>(int register, out T value, int size, int offset)
        {
            return _commProxy.Read(register, out value, size, offset);
        }

        /// <summary>
        /// Closes the link but keeps the proxy, so a later Connect opens it again
        /// </summary>
        protected void DisconnectWithoutStop()
        {
            if (_commProxy != null)
                _commProxy.Close();
        }
    }
}

namespace Peldenor.Sensor
{
    using System;
    using System.Collections.Generic;
    using Peldenor.Sensor.CommLib;

    /// <summary>
    /// Registers a controller pulls from its device
    /// </summary>
    [Serializable]
    public class DevicePullDefs
    {
        public List<RegisterDescripter> RegisterRequestList { get; set; }
    }

    /// <summary>
    /// How a device is reached and pulled
    /// </summary>
    [Serializable]
    public class DeviceSettings
    {
        public DeviceSettings()
        {
            DevicePullDefs = new DevicePullDefs();
        }

        public DevicePullDefs DevicePullDefs { get; private set; }

        public bool DisconnectAfterRead { get; set; }

        public CommParams CommParams { get; set; }
    }

    /// <summary>
    /// One register of the pull table
    /// </summary>
    [Serializable]
    public class RegisterDescripter
    {
        public int Register { get; set; }
        public string Unit { get; set; }
        public string Name { get; set; }
        public string Type { get; set; }
        public bool AllowUnitChange { get; set; }
    }

    /// <summary>
    /// Named attributes describing a device (manufacturer, model, firmware ...)
    /// </summary>
    public class DeviceDescripter
    {
        private readonly Dictionary<string, string> _attributes = new Dictionary<string, string>();

        public void UpdateDescAttr(string key, string value)
        {
            _attributes[key] = value;
        }
    }

    public class InvalidParametersException : Exception
    {
        public InvalidParametersException(string message) : base(message)
        {
        }
    }
}

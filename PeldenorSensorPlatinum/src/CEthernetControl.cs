/*
 * Holds fifteen Ethernet communication settings: fourteen UInt16 codes and one float,
 * ETH_CONTINUOUS_DATA_PERIO. Each property reads or writes its own private field directly, so the
 * object is a passive container whose values change only through the setters. Nothing here checks
 * ranges or relationships between settings, and every value is 0 until assigned.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CEthernetControl
    {
        #region Fields

        private UInt16 _eth_protocol;
        /// <summary>
        /// This character setting is kept as a UInt16 number rather than a char. Assigning a char
        /// works implicitly because char converts to ushort, so '*' stores 42.
        /// </summary>
        private UInt16 _eth_recognition_character;
        private UInt16 _eth_data_flow;
        private UInt16 _eth_echo_mode;
        /// <summary>
        /// This is the only float in the class, and callers must use the exact name
        /// ETH_CONTINUOUS_DATA_PERIO. Negative or NaN values are stored unchecked.
        /// </summary>
        private float _eth_continuous_data_perio;
        /// <summary>
        /// The five ETH_DATA_FORMAT_* members are independent fields, so setting one does not
        /// change the others.
        /// </summary>
        private UInt16 _eth_data_format_status;
        private UInt16 _eth_data_format_reading;
        private UInt16 _eth_data_format_peak;
        private UInt16 _eth_data_format_valley;
        private UInt16 _eth_data_format_unit;
        private UInt16 _eth_line_feed;
        /// <summary>
        /// Like ETH_RECOGNITION_CHARACTER, this is a character held as a number. Reading it back as
        /// text needs a cast, for example (char)44 is ','.
        /// </summary>
        private UInt16 _eth_separation_char;
        /// <summary>
        /// Any value from 0 to 65535 is kept, and no range narrower than UInt16 is applied.
        /// </summary>
        private UInt16 _eth_device_address;
        private UInt16 _eth_modbus_mode;
        private UInt16 _eth_modbus_eof;

        #endregion

        #region Properties

        public UInt16 ETH_PROTOCOL{
            get { return this._eth_protocol; }
            set { this._eth_protocol = value; }
        }

        public UInt16 ETH_RECOGNITION_CHARACTER{
            get { return this._eth_recognition_character; }
            set { this._eth_recognition_character = value; }
        }

        public UInt16 ETH_DATA_FLOW{
            get { return this._eth_data_flow; }
            set { this._eth_data_flow = value; }
        }

        public UInt16 ETH_ECHO_MODE{
            get { return this._eth_echo_mode; }
            set { this._eth_echo_mode = value; }
        }

        public float ETH_CONTINUOUS_DATA_PERIO{
            get { return this._eth_continuous_data_perio; }
            set { this._eth_continuous_data_perio = value; }
        }

        public UInt16 ETH_DATA_FORMAT_STATUS{
            get { return this._eth_data_format_status; }
            set { this._eth_data_format_status = value; }
        }

        public UInt16 ETH_DATA_FORMAT_READING{
            get { return this._eth_data_format_reading; }
            set { this._eth_data_format_reading = value; }
        }

        public UInt16 ETH_DATA_FORMAT_PEAK{
            get { return this._eth_data_format_peak; }
            set { this._eth_data_format_peak = value; }
        }

        public UInt16 ETH_DATA_FORMAT_VALLEY{
            get { return this._eth_data_format_valley; }
            set { this._eth_data_format_valley = value; }
        }

        public UInt16 ETH_DATA_FORMAT_UNIT{
            get { return this._eth_data_format_unit; }
            set { this._eth_data_format_unit = value; }
        }

        public UInt16 ETH_LINE_FEED{
            get { return this._eth_line_feed; }
            set { this._eth_line_feed = value; }
        }

        public UInt16 ETH_SEPARATION_CHAR{
            get { return this._eth_separation_char; }
            set { this._eth_separation_char = value; }
        }

        public UInt16 ETH_DEVICE_ADDRESS{
            get { return this._eth_device_address; }
            set { this._eth_device_address = value; }
        }

        public UInt16 ETH_MODBUS_MODE{
            get { return this._eth_modbus_mode; }
            set { this._eth_modbus_mode = value; }
        }

        public UInt16 ETH_MODBUS_EOF{
            get { return this._eth_modbus_eof; }
            set { this._eth_modbus_eof = value; }
        }

        #endregion
    }
}

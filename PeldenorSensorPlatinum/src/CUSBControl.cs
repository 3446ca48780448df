/*
 * Holds fifteen USB-port settings: protocol, recognition character, flow and echo, a continuous
 * data period, five data format fields, framing characters, device address and Modbus options.
 * Each property reads or writes its own field with no checks or conversion, and all start at zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CUSBControl
    {
        #region Fields

        private UInt16 _usb_protocol;
        private UInt16 _usb_recognition_character;
        private UInt16 _usb_data_flow;
        private UInt16 _usb_echo_mode;
        /// <summary>
        /// USB_CONTINUOUS_DATA_PERIOD is the one float here, so fractional values such as 0.5 are
        /// kept with about seven significant digits; negative values and NaN are also stored as
        /// given.
        /// </summary>
        private float _usb_continuous_data_period;
        /// <summary>
        /// The five USB_DATA_FORMAT fields are separate UInt16 values, so setting one never changes
        /// another.
        /// </summary>
        private UInt16 _usb_data_format_status;
        private UInt16 _usb_data_format_reading;
        private UInt16 _usb_data_format_peak;
        private UInt16 _usb_data_format_valley;
        private UInt16 _usb_data_format_unit;
        /// <summary>
        /// The separation and line feed fields hold numbers rather than char, so a character is
        /// stored by its code, and a comma becomes 44.
        /// </summary>
        private UInt16 _usb_separation_char;
        private UInt16 _usb_line_feed;
        /// <summary>
        /// USB_DEVICE_ADDRESS accepts any value from 0 to 65535 unchanged, with no range check
        /// here.
        /// </summary>
        private UInt16 _usb_device_address;
        private UInt16 _usb_modbus_mode;
        /// <summary>
        /// USB_MODBUS_MODE and USB_MODBUS_EOL are kept apart from USB_PROTOCOL, and this class does
        /// not tie them to the protocol value or to each other.
        /// </summary>
        private UInt16 _usb_modbus_eol;

        #endregion

        #region Properties

        public UInt16 USB_PROTOCOL{
            get { return this._usb_protocol; }
            set { this._usb_protocol = value; }
        }

        public UInt16 USB_RECOGNITION_CHARACTER{
            get { return this._usb_recognition_character; }
            set { this._usb_recognition_character = value; }
        }

        public UInt16 USB_DATA_FLOW{
            get { return this._usb_data_flow; }
            set { this._usb_data_flow = value; }
        }

        public UInt16 USB_ECHO_MODE{
            get { return this._usb_echo_mode; }
            set { this._usb_echo_mode = value; }
        }

        public float USB_CONTINUOUS_DATA_PERIOD{
            get { return this._usb_continuous_data_period; }
            set { this._usb_continuous_data_period = value; }
        }

        public UInt16 USB_DATA_FORMAT_STATUS{
            get { return this._usb_data_format_status; }
            set { this._usb_data_format_status = value; }
        }

        public UInt16 USB_DATA_FORMAT_READING{
            get { return this._usb_data_format_reading; }
            set { this._usb_data_format_reading = value; }
        }

        public UInt16 USB_DATA_FORMAT_PEAK{
            get { return this._usb_data_format_peak; }
            set { this._usb_data_format_peak = value; }
        }

        public UInt16 USB_DATA_FORMAT_VALLEY{
            get { return this._usb_data_format_valley; }
            set { this._usb_data_format_valley = value; }
        }

        public UInt16 USB_DATA_FORMAT_UNIT{
            get { return this._usb_data_format_unit; }
            set { this._usb_data_format_unit = value; }
        }

        public UInt16 USB_SEPARATION_CHAR{
            get { return this._usb_separation_char; }
            set { this._usb_separation_char = value; }
        }

        public UInt16 USB_LINE_FEED{
            get { return this._usb_line_feed; }
            set { this._usb_line_feed = value; }
        }

        public UInt16 USB_DEVICE_ADDRESS{
            get { return this._usb_device_address; }
            set { this._usb_device_address = value; }
        }

        public UInt16 USB_MODBUS_MODE{
            get { return this._usb_modbus_mode; }
            set { this._usb_modbus_mode = value; }
        }

        public UInt16 USB_MODBUS_EOL{
            get { return this._usb_modbus_eol; }
            set { this._usb_modbus_eol = value; }
        }

        #endregion
    }
}

/*
 * Holds fifteen serial-port settings as UInt16 properties over private fields, with no validation.
 * They cover protocol, flow and echo, data format choices, framing characters, device address and
 * Modbus options, and every value starts at zero.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CSerialControl
    {
        #region Fields

        private UInt16 _serial_protocol;
        /// <summary>
        /// Each setting accepts any number from 0 to 65535 unchanged. Casting a larger int in an
        /// unchecked context wraps, so (UInt16)65536 stores 0.
        /// </summary>
        private UInt16 _serial_recognition_charac;
        private UInt16 _serial_data_flow;
        private UInt16 _serial_echo_mode;
        /// <summary>
        /// SERIAL_CONTINUOUS_DATA_PE is a UInt16, unlike the float USB_CONTINUOUS_DATA_PERIOD, so
        /// moving a value between them needs a cast, and (UInt16)2.5f gives 2.
        /// </summary>
        private UInt16 _serial_continuous_data_pe;
        /// <summary>
        /// The five SERIAL_DATA_FORMAT fields are separate values, so setting one does not change
        /// the others.
        /// </summary>
        private UInt16 _serial_data_format_status;
        private UInt16 _serial_data_format_readin;
        private UInt16 _serial_data_format_peak;
        private UInt16 _serial_data_format_valley;
        private UInt16 _serial_data_format_unit;
        /// <summary>
        /// SERIAL_LINE_FEED and SERIAL_SEPARATION_CHAR hold numbers, not char, so a caller storing
        /// a character converts it to its code, and ',' becomes 44.
        /// </summary>
        private UInt16 _serial_line_feed;
        private UInt16 _serial_separation_char;
        /// <summary>
        /// SERIAL_DEVICE_ADDRESS is not range-checked, so any UInt16 is stored, including 0.
        /// </summary>
        private UInt16 _serial_device_address;
        private UInt16 _serial_modbus_mode;
        /// <summary>
        /// The Modbus mode and SERIAL_MODBUS_EOF are stored apart from SERIAL_PROTOCOL, and this
        /// class does not tie them to the protocol value.
        /// </summary>
        private UInt16 _serial_modbus_eof;

        #endregion

        #region Properties

        public UInt16 SERIAL_PROTOCOL{
            get { return this._serial_protocol; }
            set { this._serial_protocol = value; }
        }

        public UInt16 SERIAL_RECOGNITION_CHARAC{
            get { return this._serial_recognition_charac; }
            set { this._serial_recognition_charac = value; }
        }

        public UInt16 SERIAL_DATA_FLOW{
            get { return this._serial_data_flow; }
            set { this._serial_data_flow = value; }
        }

        public UInt16 SERIAL_ECHO_MODE{
            get { return this._serial_echo_mode; }
            set { this._serial_echo_mode = value; }
        }

        public UInt16 SERIAL_CONTINUOUS_DATA_PE{
            get { return this._serial_continuous_data_pe; }
            set { this._serial_continuous_data_pe = value; }
        }

        public UInt16 SERIAL_DATA_FORMAT_STATUS{
            get { return this._serial_data_format_status; }
            set { this._serial_data_format_status = value; }
        }

        public UInt16 SERIAL_DATA_FORMAT_READIN{
            get { return this._serial_data_format_readin; }
            set { this._serial_data_format_readin = value; }
        }

        public UInt16 SERIAL_DATA_FORMAT_PEAK{
            get { return this._serial_data_format_peak; }
            set { this._serial_data_format_peak = value; }
        }

        public UInt16 SERIAL_DATA_FORMAT_VALLEY{
            get { return this._serial_data_format_valley; }
            set { this._serial_data_format_valley = value; }
        }

        public UInt16 SERIAL_DATA_FORMAT_UNIT{
            get { return this._serial_data_format_unit; }
            set { this._serial_data_format_unit = value; }
        }

        public UInt16 SERIAL_LINE_FEED{
            get { return this._serial_line_feed; }
            set { this._serial_line_feed = value; }
        }

        public UInt16 SERIAL_SEPARATION_CHAR{
            get { return this._serial_separation_char; }
            set { this._serial_separation_char = value; }
        }

        public UInt16 SERIAL_DEVICE_ADDRESS{
            get { return this._serial_device_address; }
            set { this._serial_device_address = value; }
        }

        public UInt16 SERIAL_MODBUS_MODE{
            get { return this._serial_modbus_mode; }
            set { this._serial_modbus_mode = value; }
        }

        public UInt16 SERIAL_MODBUS_EOF{
            get { return this._serial_modbus_eof; }
            set { this._serial_modbus_eof = value; }
        }

        #endregion
    }
}

/*
 * Holds five serial-line settings as plain unsigned 16-bit values, each read and written through
 * its own property with no checks, conversion or side effects. A new instance starts with every
 * setting at zero, and nothing here ties one setting to another or needs calls in a set order.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    public class CSerialCommunication
    {
        #region Fields

        private UInt16 _serial_232_485;
        /// <summary>
        /// UInt16 caps this at 65535, so a larger rate cannot be stored here as a plain number.
        /// </summary>
        private UInt16 _serial_baud_rate;
        private UInt16 _serial_parity;
        private UInt16 _serial_databits;
        private UInt16 _serial_stopbits;

        #endregion

        #region Properties

        public UInt16 SERIAL_232_485{
            get { return this._serial_232_485; }
            set { this._serial_232_485 = value; }
        }

        public UInt16 SERIAL_BAUD_RATE{
            get { return this._serial_baud_rate; }
            set { this._serial_baud_rate = value; }
        }

        public UInt16 SERIAL_PARITY{
            get { return this._serial_parity; }
            set { this._serial_parity = value; }
        }

        public UInt16 SERIAL_DATABITS{
            get { return this._serial_databits; }
            set { this._serial_databits = value; }
        }

        public UInt16 SERIAL_STOPBITS{
            get { return this._serial_stopbits; }
            set { this._serial_stopbits = value; }
        }

        #endregion
    }
}

/*
 * Stores five integer display settings as plain fields behind get/set properties, with no
 * validation and a default of 0 for each.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CDisplay
    {
        #region Fields

        /// <summary>
        /// Any UInt16 is accepted, so a decimal position of 9 or 65535 is stored the same way as a
        /// small one.
        /// </summary>
        private UInt16 _reading_decimal_position;
        private UInt16 _display_units;
        private UInt16 _display_color_normal;
        /// <summary>
        /// Brightness is an integer, so a fractional level cannot be stored. An explicit cast from
        /// a double such as 2.7 truncates to 2.
        /// </summary>
        private UInt16 _display_brightness;
        private UInt16 _time_format;

        #endregion

        #region Properties

        public UInt16 READING_DECIMAL_POSITION{
            get { return this._reading_decimal_position; }
            set { this._reading_decimal_position = value; }
        }

        public UInt16 DISPLAY_UNITS{
            get { return this._display_units; }
            set { this._display_units = value; }
        }

        public UInt16 DISPLAY_COLOR_NORMAL{
            get { return this._display_color_normal; }
            set { this._display_color_normal = value; }
        }

        public UInt16 DISPLAY_BRIGHTNESS{
            get { return this._display_brightness; }
            set { this._display_brightness = value; }
        }

        public UInt16 TIME_FORMAT{
            get { return this._time_format; }
            set { this._time_format = value; }
        }

        #endregion
    }
}

/*
 * Describes one input: a float reading plus seven UInt16 setup codes. Each property stores and
 * returns its value unchanged, and all are 0 until set.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CInput
    {
        #region Fields

        /// <summary>
        /// This CURRENT_INPUT_VALUE is a separate field from the one in CInputValues. Writing
        /// either object leaves the other's copy unchanged, so a caller holding both must update
        /// each.
        /// </summary>
        private float _current_input_value;
        private UInt16 _input_sensor;
        /// <summary>
        /// The sensor-specific codes are all kept at once. Nothing here clears TC_TYPE or the RTD
        /// and thermistor codes when INPUT_SENSOR changes.
        /// </summary>
        private UInt16 _tc_type;
        private UInt16 _rtd_wire;
        private UInt16 _rtd_acrv_ohm_type;
        private UInt16 _thermistor_value;
        private UInt16 _process_range;
        /// <summary>
        /// This is an integer only, so a fractional filter constant cannot be held.
        /// </summary>
        private UInt16 _reading_filter_constant;

        #endregion

        #region Properties

        public float CURRENT_INPUT_VALUE{
            get { return this._current_input_value; }
            set { this._current_input_value = value; }
        }

        public UInt16 INPUT_SENSOR{
            get { return this._input_sensor; }
            set { this._input_sensor = value; }
        }

        public UInt16 TC_TYPE{
            get { return this._tc_type; }
            set { this._tc_type = value; }
        }

        public UInt16 RTD_WIRE{
            get { return this._rtd_wire; }
            set { this._rtd_wire = value; }
        }

        public UInt16 RTD_ACRV_OHM_TYPE{
            get { return this._rtd_acrv_ohm_type; }
            set { this._rtd_acrv_ohm_type = value; }
        }

        public UInt16 THERMISTOR_VALUE{
            get { return this._thermistor_value; }
            set { this._thermistor_value = value; }
        }

        public UInt16 PROCESS_RANGE{
            get { return this._process_range; }
            set { this._process_range = value; }
        }

        public UInt16 READING_FILTER_CONSTANT{
            get { return this._reading_filter_constant; }
            set { this._reading_filter_constant = value; }
        }

        #endregion
    }
}

/*
 * Holds a set of computed values: four floats, two UInt16 codes and one UInt32. Each sits behind a
 * pass-through property that stores and returns the value unchanged.
 */
using System;

namespace Peldenor.Sensor.Platinum
{
    /// <summary>
    /// Register group read by PlatinumController.Get and written by PlatinumController.Set.
    /// </summary>
    public class CCalculatedValues
    {
        #region Fields

        private float _control_setpoint;
        /// <summary>
        /// Peak and valley are separate fields, and nothing here keeps the peak at or above the
        /// valley.
        /// </summary>
        private float _peak_value;
        private float _valley_value;
        private float _pid_output;
        private UInt16 _current_input_valid;
        /// <summary>
        /// Unlike the UInt16 ALARM_STATE in the alarm classes, this one is 32 bits wide. Copying it
        /// into those needs an explicit cast that keeps only the low 16 bits, so 65538 becomes 2.
        /// </summary>
        private UInt32 _alarm_state;
        private UInt16 _ramp_soak_state;

        #endregion

        #region Properties

        public float CONTROL_SETPOINT{
            get { return this._control_setpoint; }
            set { this._control_setpoint = value; }
        }

        public float PEAK_VALUE{
            get { return this._peak_value; }
            set { this._peak_value = value; }
        }

        public float VALLEY_VALUE{
            get { return this._valley_value; }
            set { this._valley_value = value; }
        }

        public float PID_OUTPUT{
            get { return this._pid_output; }
            set { this._pid_output = value; }
        }

        public UInt16 CURRENT_INPUT_VALID{
            get { return this._current_input_valid; }
            set { this._current_input_valid = value; }
        }

        public UInt32 ALARM_STATE{
            get { return this._alarm_state; }
            set { this._alarm_state = value; }
        }

        public UInt16 RAMP_SOAK_STATE{
            get { return this._ramp_soak_state; }
            set { this._ramp_soak_state = value; }
        }

        #endregion
    }
}
